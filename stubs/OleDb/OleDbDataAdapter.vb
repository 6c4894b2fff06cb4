' Stand-in for System.Data.OleDb.OleDbDataAdapter and OleDbCommandBuilder (System.Data,
' Windows only). Fill, FillSchema and Update are System.Data.Common's, over OleDbCommand.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Friend Event RowUpdating(sender As Object, e As RowUpdatingEventArgs)

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
        End Sub
    End Class

    ''' <summary>Builds the adapter's INSERT, UPDATE and DELETE from its SELECT, with ? marks.</summary>
    Public NotInheritable Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            QuotePrefix = "["
            QuoteSuffix = "]"
            DataAdapter = adapter
        End Sub

        Protected Overrides Sub SetRowUpdatingHandler(adapter As DbDataAdapter)
            Dim a = CType(adapter, OleDbDataAdapter)
            If a Is DataAdapter Then
                RemoveHandler a.RowUpdating, AddressOf Actualizando
            Else
                AddHandler a.RowUpdating, AddressOf Actualizando
            End If
        End Sub

        Private Sub Actualizando(sender As Object, e As RowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub

        ''' <summary>
        ''' Empty: parameters get no OleDbType from the schema as the provider's builder sets it, so
        ''' ValorSqlite converts them by their value's own type.
        ''' </summary>
        Protected Overrides Sub ApplyParameterInfo(parameter As DbParameter, datarow As DataRow, statementType As StatementType, whereClause As Boolean)
        End Sub

        Protected Overloads Overrides Function GetParameterName(parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal
        End Function

        Protected Overloads Overrides Function GetParameterName(parameterName As String) As String
            Return parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(parameterOrdinal As Integer) As String
            Return "?"
        End Function
    End Class

End Namespace
