' Stand-in for System.Data.OleDb.OleDbConnection (System.Data, Windows only; Mono's throws in
' every constructor). The Jet 4.0 databases are SQLite files opened through Mono.Data.Sqlite;
' Provider=Microsoft.ACE.OLEDB.12.0 opens an Excel book instead (see LibroExcel). The
' password in the connection string is ignored.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private cadena As String = ""
        Private origen As String = ""
        Private estado As ConnectionState = ConnectionState.Closed
        Private rutaPropia As String
        Private ReadOnly adjuntos As New Dictionary(Of String, String)
        Friend EsExcel As Boolean
        Friend Sqlite As SqliteConnection
        Friend ReadOnly Lectores As New List(Of OleDbDataReader)

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetFormat))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>Keeps the string and reads Provider and Data Source from it.</summary>
        Public Overrides Property ConnectionString As String
            Get
                Return cadena
            End Get
            Set(value As String)
                cadena = If(value, "")
                Dim claves = JetSql.Claves(cadena)
                origen = If(claves.ContainsKey("data source"), claves("data source"), "")
                EsExcel = claves.ContainsKey("provider") AndAlso claves("provider").StartsWith("Microsoft.ACE.OLEDB", StringComparison.OrdinalIgnoreCase)
            End Set
        End Property

        ''' <summary>The Data Source as written in the connection string (a Windows path too).</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Return origen
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return estado
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A fixed string, given even while the connection is closed; the provider's
                ' ServerVersion throws InvalidOperationException on a closed connection.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides Sub Open()
            If estado = ConnectionState.Open Then Throw New InvalidOperationException("La conexión ya está abierta.")
            rutaPropia = JetSql.RutaReal(origen)
            If Not File.Exists(rutaPropia) Then Throw New OleDbException("No se encuentra el archivo '" & origen & "'.")
            If Not EsExcel Then
                Sqlite = New SqliteConnection("Data Source=" & rutaPropia & ";Version=3;")
                Try
                    Sqlite.Open()
                Catch ex As SqliteException
                    Sqlite.Dispose()
                    Sqlite = Nothing
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End If
            estado = ConnectionState.Open
        End Sub

        ''' <summary>Closes the readers still open on it, as OLE DB does, then the file.</summary>
        Public Overrides Sub Close()
            For Each lector In Lectores.ToArray()
                lector.Close()
            Next
            If Sqlite IsNot Nothing Then
                Sqlite.Dispose()
                Sqlite = Nothing
            End If
            adjuntos.Clear()
            estado = ConnectionState.Closed
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The SQLite schema name for a file named in [file;Pwd=..].[Table]: main for this
        ''' connection's own file, otherwise the file is attached once under a name of its own.</summary>
        Friend Function Esquema(ruta As String) As String
            Dim real = JetSql.RutaReal(ruta)
            If real = rutaPropia Then Return "main"
            Dim nombre As String = Nothing
            If Not adjuntos.TryGetValue(real, nombre) Then
                If Not File.Exists(real) Then Throw New OleDbException("No se encuentra el archivo '" & ruta & "'.")
                nombre = "jet" & (adjuntos.Count + 1)
                Using c = Sqlite.CreateCommand()
                    c.CommandText = "ATTACH DATABASE @f AS " & nombre
                    c.Parameters.Add(New SqliteParameter("@f", CObj(real)))
                    c.ExecuteNonQuery()
                End Using
                adjuntos.Add(real, nombre)
            End If
            Return nombre
        End Function

        ''' <summary>Tables (TABLE_NAME, TABLE_TYPE) or Columns (TABLE_NAME, COLUMN_NAME,
        ''' ORDINAL_POSITION) of the file; restriction 2 filters the table, 3 the type or column.</summary>
        Public Function GetOleDbSchemaTable(schema As Guid, restrictions As Object()) As DataTable
            Dim filtro = Function(i As Integer) If(restrictions IsNot Nothing AndAlso restrictions.Length > i AndAlso restrictions(i) IsNot Nothing AndAlso Not IsDBNull(restrictions(i)), CStr(restrictions(i)), Nothing)
            Dim tabla As New DataTable(If(schema = OleDbSchemaGuid.Columns, "Columns", "Tables"))
            tabla.Columns.Add("TABLE_NAME", GetType(String))
            If schema = OleDbSchemaGuid.Columns Then
                tabla.Columns.Add("COLUMN_NAME", GetType(String))
                tabla.Columns.Add("ORDINAL_POSITION", GetType(Long))
            Else
                tabla.Columns.Add("TABLE_TYPE", GetType(String))
            End If
            ' The SQLite connection is used with no state check, where the provider's throws
            ' InvalidOperationException on a closed connection. Only plain SQLite tables are
            ' listed, so there are no views or system tables, every TABLE_TYPE is TABLE, and the
            ' rowset has only the columns added above.
            Using c = Sqlite.CreateCommand()
                c.CommandText = "SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite%' ORDER BY name"
                Dim nombres As New List(Of String)
                Using r = c.ExecuteReader()
                    While r.Read()
                        nombres.Add(r.GetString(0))
                    End While
                End Using
                For Each t In nombres
                    If filtro(2) IsNot Nothing AndAlso Not String.Equals(filtro(2), t, StringComparison.OrdinalIgnoreCase) Then Continue For
                    If schema <> OleDbSchemaGuid.Columns Then
                        If filtro(3) Is Nothing OrElse filtro(3) = "TABLE" Then tabla.Rows.Add(t, "TABLE")
                        Continue For
                    End If
                    For Each col In JetSql.Columnas(Me, "main", t).Select(Function(nombre, i) New With {nombre, i})
                        If filtro(3) Is Nothing OrElse String.Equals(filtro(3), col.nombre, StringComparison.OrdinalIgnoreCase) Then tabla.Rows.Add(t, col.nombre, col.i + 1)
                    Next
                Next
            End Using
            Return tabla
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            ' Always throws, whereas the provider's connection begins an OLE DB transaction.
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub
    End Class

    ''' <summary>Jet's Format(value, 'Standard') and the like, for SQL that calls Format.</summary>
    <SqliteFunction(Name:="JetFormat", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetFormat
        Inherits SqliteFunction

        Public Overrides Function Invoke(args As Object()) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return DBNull.Value
            Return Microsoft.VisualBasic.Strings.Format(Convert.ToDouble(args(0)), CStr(args(1)))
        End Function
    End Class

End Namespace
