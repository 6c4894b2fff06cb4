' Stand-in for System.Data.OleDb.OleDbCommand (System.Data, Windows only). The Jet SQL is
' translated (JetSql) and run by Mono.Data.Sqlite; positional ? marks (and @name marks, which
' Jet also binds by position) take the parameters in the order they were added.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private texto As String = ""
        Private conexion As OleDbConnection
        Private ReadOnly parametros As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            texto = cmdText
            conexion = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return texto
            End Get
            Set(value As String)
                texto = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' CommandType is only stored: the text always runs as SQL, whereas the provider's command
        ''' treats StoredProcedure and TableDirect differently.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection As OleDbConnection
            Get
                Return conexion
            End Get
            Set(value As OleDbConnection)
                conexion = value
            End Set
        End Property

        Protected Overrides Property DbConnection As Global.System.Data.Common.DbConnection
            Get
                Return conexion
            End Get
            Set(value As Global.System.Data.Common.DbConnection)
                conexion = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return parametros
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As Global.System.Data.Common.DbParameterCollection
            Get
                Return parametros
            End Get
        End Property

        Protected Overrides Property DbTransaction As Global.System.Data.Common.DbTransaction
            Get
                ' No transaction is kept: the getter always gives Nothing and the setter drops the
                ' value, while the provider's command stores the transaction it is given.
                Return Nothing
            End Get
            Set(value As Global.System.Data.Common.DbTransaction)
            End Set
        End Property

        Public Overrides Function ExecuteNonQuery() As Integer
            Using c = Crear()
                Try
                    Return c.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return CType(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            If conexion IsNot Nothing AndAlso conexion.EsExcel AndAlso conexion.State = ConnectionState.Open Then
                Return New OleDbDataReader(LibroExcel.Leer(conexion, texto).CreateDataReader(), Nothing, conexion)
            End If
            Dim c = Crear()
            Try
                Return New OleDbDataReader(c.ExecuteReader(behavior), c, conexion)
            Catch ex As SqliteException
                c.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r = ExecuteReader()
                Return If(r.Read(), r.GetValue(0), Nothing)
            End Using
        End Function

        ''' <summary>The SQLite command for the translated text, with one parameter per mark.</summary>
        Private Function Crear() As SqliteCommand
            If conexion Is Nothing OrElse conexion.State <> ConnectionState.Open OrElse conexion.Sqlite Is Nothing Then
                Throw New InvalidOperationException("El comando requiere una conexión abierta y disponible.")
            End If
            Dim marcas As Integer
            Dim sql = JetSql.Traducir(texto, conexion, marcas)
            If marcas > parametros.Count Then Throw New OleDbException("No se ha especificado valor para algunos de los parámetros requeridos.")
            Dim c = conexion.Sqlite.CreateCommand()
            c.CommandText = sql
            For i = 0 To marcas - 1
                c.Parameters.Add(New SqliteParameter("@p" & i, parametros.Parametro(i).ValorSqlite()))
            Next
            Return c
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing here; the provider's Prepare throws InvalidOperationException unless the
        ''' connection is open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub
    End Class

End Namespace
