' Stand-in for System.Data.OleDb.OleDbException, OleDbSchemaGuid and OleDbType (System.Data,
' Windows only; Mono's throw in every constructor). Only the members the program uses.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    ''' <summary>Error raised by the Jet stand-in (missing file, missing parameter value, SQL error).</summary>
    <Serializable>
    Public NotInheritable Class OleDbException
        Inherits DbException

        Friend Sub New(mensaje As String, Optional interna As Exception = Nothing)
            MyBase.New(mensaje, interna)
        End Sub
    End Class

    ''' <summary>The schema rowsets GetOleDbSchemaTable answers.</summary>
    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
        Public Shared ReadOnly Columns As New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")
    End Class

    ''' <summary>Parameter types, with OLE DB's values.</summary>
    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        TinyInt = 16
        UnsignedTinyInt = 17
        Binary = 128
        WChar = 130
        DBDate = 133
        VarWChar = 202
        VarBinary = 204
    End Enum

End Namespace
