' Stand-in for System.Data.OleDb.OleDbDataReader (System.Data, Windows only): passes every call
' to the SQLite reader (or to the Excel sheet's rows) and ends the command with it.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly interno As DbDataReader
        Private ReadOnly comando As IDisposable
        Private ReadOnly conexion As OleDbConnection
        Private ReadOnly nombres As String()

        Friend Sub New(lector As DbDataReader, orden As IDisposable, conexion As OleDbConnection)
            interno = lector
            comando = orden
            Me.conexion = conexion
            conexion.Lectores.Add(Me)
            ' SQLite names a column repeated inside a nested join "Descripcion:1"; Jet gives the
            ' plain name, unless another column of the result already has it.
            nombres = Enumerable.Range(0, lector.FieldCount).Select(Function(i) lector.GetName(i)).ToArray()
            For i = 0 To nombres.Length - 1
                Dim k = nombres(i).LastIndexOf(":"c)
                If k > 0 AndAlso Integer.TryParse(nombres(i).Substring(k + 1), Nothing) AndAlso
                   Not nombres.Contains(nombres(i).Substring(0, k), StringComparer.OrdinalIgnoreCase) Then nombres(i) = nombres(i).Substring(0, k)
            Next
        End Sub

        Public Overrides Sub Close()
            interno.Close()
            If comando IsNot Nothing Then comando.Dispose()
            conexion.Lectores.Remove(Me)
        End Sub

        Default Public Overloads Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return interno(ordinal)
            End Get
        End Property

        Default Public Overloads Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return interno(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return interno.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return interno.NextResult()
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            ' This is SQLite's schema table as it is, without the renaming done for GetName.
            Return interno.GetSchemaTable()
        End Function

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return interno.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return interno.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return interno.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return interno.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return interno.RecordsAffected
            End Get
        End Property

        Public Overrides Function GetName(ordinal As Integer) As String
            Return nombres(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            ' The first case-insensitive match wins. The provider's reader tries an exact-case
            ' match first and throws IndexOutOfRangeException for an unknown name; here that case
            ' is left to the SQLite reader.
            Dim i = Array.FindIndex(nombres, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            Return If(i >= 0, i, interno.GetOrdinal(name))
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return interno.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return interno.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return interno.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(values As Object()) As Integer
            Return interno.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return interno.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return interno.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return interno.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer As Byte(), bufferOffset As Integer, length As Integer) As Long
            Return interno.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return interno.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer As Char(), bufferOffset As Integer, length As Integer) As Long
            Return interno.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return interno.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return interno.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return interno.GetDouble(ordinal)
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return interno.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return interno.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return interno.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return interno.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return interno.GetInt64(ordinal)
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return interno.GetString(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return CType(interno, IEnumerable).GetEnumerator()
        End Function
    End Class

End Namespace
