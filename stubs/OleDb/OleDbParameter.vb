' Stand-in for System.Data.OleDb.OleDbParameter and OleDbParameterCollection (System.Data,
' Windows only). Values are converted to the declared OleDbType with the current culture, as
' the OLE DB provider does, and then handed to SQLite in the form the schema stores.
Imports System.Data.Common
Imports System.Globalization

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private nombre As String = ""
        Private tipo As OleDbType
        Private tipoFijado As Boolean
        Private valor As Object
        Private tamano As Integer
        Private columna As String = ""

        Public Sub New()
        End Sub

        Public Sub New(name As String, dataType As OleDbType)
            nombre = name
            OleDbType = dataType
        End Sub

        ''' <summary>
        ''' When never set, this gives the enum's zero value; the provider's parameter infers
        ''' OleDbType from Value instead.
        ''' </summary>
        Public Property OleDbType As OleDbType
            Get
                Return tipo
            End Get
            Set(value As OleDbType)
                tipo = value
                tipoFijado = True
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return valor
            End Get
            Set(value As Object)
                valor = value
            End Set
        End Property

        Public Overrides Property ParameterName As String
            Get
                Return nombre
            End Get
            Set(value As String)
                nombre = value
            End Set
        End Property

        Public Overrides Property Size As Integer
            Get
                Return tamano
            End Get
            Set(value As Integer)
                tamano = value
            End Set
        End Property

        ''' <summary>
        ''' DbType and OleDbType are not linked here. In the provider's parameter, setting either
        ''' one sets the other, so a DbType set here changes nothing that ValorSqlite does.
        ''' </summary>
        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Overrides Property SourceColumn As String
            Get
                Return columna
            End Get
            Set(value As String)
                columna = value
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            tipoFijado = False
        End Sub

        ''' <summary>The value as SQLite gets it: dates as 'yyyy-MM-dd HH:mm:ss' text, Yes/No as
        ''' 1/0, Currency and Single as Double; a declared type converts the value first.</summary>
        Friend Function ValorSqlite() As Object
            Dim v = valor
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If Not tipoFijado Then
                If TypeOf v Is Date Then Return Fecha(CDate(v))
                If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
                If TypeOf v Is Decimal Then Return CDbl(v)
                If TypeOf v Is Single Then Return CDbl(CDec(CSng(v)))
                Return v
            End If
            Select Case tipo
                Case OleDbType.WChar, OleDbType.VarWChar
                    Dim s = CStr(v)
                    If tamano > 0 AndAlso s.Length > tamano Then s = s.Substring(0, tamano)
                    Return s
                Case OleDbType.Integer : Return CInt(v)
                Case OleDbType.SmallInt : Return CInt(CShort(v))
                Case OleDbType.TinyInt : Return CInt(CSByte(v))
                Case OleDbType.UnsignedTinyInt : Return CInt(CByte(v))
                Case OleDbType.Single : Return CDbl(CDec(CSng(v)))
                Case OleDbType.Double : Return CDbl(v)
                Case OleDbType.Currency : Return CDbl(Math.Round(CDec(v), 4))
                Case OleDbType.Boolean : Return If(CBool(v), 1, 0)
                Case OleDbType.Date : Return Fecha(CDate(v))
                Case OleDbType.DBDate : Return Fecha(CDate(v).Date)
                Case Else : Return v
            End Select
        End Function

        Friend Shared Function Fecha(d As Date) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly lista As New List(Of OleDbParameter)

        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            ' No checks are made; the provider's collection throws ArgumentNullException for
            ' Nothing and ArgumentException for a parameter already held by another collection.
            lista.Add(value)
            Return value
        End Function

        Public Overloads Function Add(parameterName As String, oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Overloads Function Add(parameterName As String, oleDbType As OleDbType, size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType) With {.Size = size})
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter() With {.ParameterName = parameterName, .Value = value})
        End Function

        Public Overloads Overrides Function Add(value As Object) As Integer
            lista.Add(CType(value, OleDbParameter))
            Return lista.Count - 1
        End Function

        Friend ReadOnly Property Parametro(index As Integer) As OleDbParameter
            Get
                Return lista(index)
            End Get
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return lista.Count
            End Get
        End Property

        Public Overrides Sub Clear()
            lista.Clear()
        End Sub

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return lista
            End Get
        End Property

        Public Overrides ReadOnly Property IsFixedSize As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Sub AddRange(values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Overloads Overrides Function Contains(value As Object) As Boolean
            Return lista.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(lista, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return lista.GetEnumerator()
        End Function

        Protected Overloads Overrides Function GetParameter(index As Integer) As DbParameter
            Return lista(index)
        End Function

        Protected Overloads Overrides Function GetParameter(parameterName As String) As DbParameter
            ' An unknown name makes IndexOf give -1 and so ArgumentOutOfRangeException from the
            ' list; the provider's collection throws IndexOutOfRangeException.
            Return lista(IndexOf(parameterName))
        End Function

        Public Overloads Overrides Function IndexOf(value As Object) As Integer
            Return lista.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function IndexOf(parameterName As String) As Integer
            Return lista.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            lista.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            ' A parameter not in the list is silently ignored; the provider's Remove throws
            ' ArgumentException.
            lista.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overloads Overrides Sub RemoveAt(index As Integer)
            lista.RemoveAt(index)
        End Sub

        Public Overloads Overrides Sub RemoveAt(parameterName As String)
            lista.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overloads Overrides Sub SetParameter(index As Integer, value As DbParameter)
            lista(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overloads Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            lista(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

End Namespace
