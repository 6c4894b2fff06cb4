''' <summary>
''' Stores, reads and deletes three string values per section, PASS, DIR and REG, through the Visual
''' Basic GetSetting, SaveSetting and DeleteSetting registry helpers. The application name comes
''' from InicioCarga.NOMBREPrograma, and the caller's KEY picks the section. Readers return an empty
''' string when the value is absent, while writers and deleters turn any exception into False.
''' </summary>
Module RegAPISPass
    Public Function LeePass(ByRef KEY As String) As String
        Dim Contenido As String
        ' The "" default makes a missing section or value read as empty instead of raising an
        ' error.
        Contenido = GetSetting(InicioCarga.NOMBREPrograma, KEY, "PASS", "")
        Return Contenido
    End Function

    Public Function RegPass(ByRef password As String, ByRef KEY As String) As Boolean
        Try
            SaveSetting(InicioCarga.NOMBREPrograma, KEY, "PASS", password)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function DelPass(ByRef KEY As String) As Boolean
        Try
            ' DeleteSetting raises an error if the section or value is absent, so a second delete
            ' of the same KEY returns False.
            DeleteSetting(InicioCarga.NOMBREPrograma, KEY, "PASS")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function LeeDir(ByRef KEY As String) As String
        Dim contenido As String
        contenido = GetSetting(InicioCarga.NOMBREPrograma, KEY, "DIR", "")
        Return contenido
    End Function

    Public Function RegDir(ByRef Direccion As String, ByRef KEY As String) As Boolean
        Try
            SaveSetting(InicioCarga.NOMBREPrograma, KEY, "DIR", Direccion)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function DelDir(ByRef KEY As String) As Boolean
        ' On success, Return True exits before the label, so only a raised error reaches ex and
        ' gives False.
        On Error GoTo ex
        DeleteSetting(InicioCarga.NOMBREPrograma, KEY, "DIR")
        Return True
ex:
        Return False

    End Function


    Public Function LeeREG(ByRef KEY As String) As String
        Dim Contenido As String
        Contenido = GetSetting(InicioCarga.NOMBREPrograma, KEY, "REG", "")
        Return Contenido
    End Function

    Public Function RegREG(ByRef Serie As String, ByRef KEY As String) As Boolean
        Try
            SaveSetting(InicioCarga.NOMBREPrograma, KEY, "REG", Serie)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function DelREG(ByRef KEY As String) As Boolean
        Try
            DeleteSetting("PVentasNet", KEY, "REG")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
