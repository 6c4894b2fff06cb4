Module AccessDatabase

#Region "Public Methods"

    ''' <summary>
    ''' Compacta una base de datos de Microsoft Access para Windows 2000, XP , Windows Server 2003, Windows Vista, Windows 7 o Windows 8.
    ''' Es necesario tener instalado el Motor de Base de Datos de Access 2007
    ''' http://www.microsoft.com/pt-br/download/confirmation.aspx?id=23734
    '''
    ''' </summary>
    ''' <param name="source">Ruta y nombre de archivo del MDB de origen que se desea compactar</param>
    ''' <param name="pwdSource">Contraseña de la base de datos que se desea compactar</param>
    ''' <param name="destiny">Ruta y nombre de archivo de destino del MDB compactado</param>
    ''' <param name="pwdDestiny">Contraseña que se le asignara a la base de datos de destino</param>
    ''' <param name="version"></param>
    ''' <param name="useLanguageGeneral"></param>
    ''' <remarks>El motor de Base de Datos Microsoft Access 2007 está disponible para descargar en  
    ''' http://www.microsoft.com/downloads/details.aspx?FamilyID=7554f536-8c28-4598-9b72-ef94e038c891&amp;displaylang=en
    ''' Es necesario tener instalado el Motor de Base de Datos de Access 2007 para 
    ''' Windows 2000, XP y Windows Server 2003
    ''' http://www.microsoft.com/downloads/details.aspx?FamilyID=2eecf002-5320-45a7-9d12-3b32601a96d4&amp;displaylang=en
    ''' </remarks>
    Friend Sub CompactDataBase(ByVal source As String, ByVal pwdSource As String, ByVal destiny As String, ByVal pwdDestiny As String, ByVal version As AccessDatabaseTypeEnum, ByVal useLanguageGeneral As Boolean)

        'Flags de la encriptación del pwdDestiny
        Dim isEncrypted As Boolean
        'Flags de la contraseña del destino
        Dim hasPwdDestiny As Boolean
        'Flags de la versión del formato del destino
        Dim isVersionFormat As Boolean

        If String.IsNullOrEmpty(source) Then
            Throw New ArgumentException("No se ha especificado la base de datos que se desea compactar.")
        ElseIf Not System.IO.File.Exists(source) Then
            Throw New IO.FileNotFoundException("No existe la base de datos que se desea compactar.")
        ElseIf String.IsNullOrEmpty(destiny) Then
            Throw New ArgumentException("No se ha especificado la base de datos de destino.")
        ElseIf System.IO.File.Exists(destiny) Then
            ' The compacted copy is written as a new file, so an existing destination is rejected
            ' before any engine is created.
            Throw New ArgumentException("Ya existe un archivo con el mismo Nombre que el archivo de destino especificado.")
        End If

        Dim objDBEngine As Object = Nothing

        Try

            'Obtiene una referencia al objeto y crea uno nuevo
            Dim typeDBEngine As System.Type = Nothing
            ' The engine is late-bound by ProgID. It returns Nothing when the ProgID is not
            ' registered.
            objDBEngine = CreateObject("DAO.DBEngine.120", typeDBEngine)
            If objDBEngine Is Nothing Then Throw New System.Runtime.InteropServices.COMException("No se encuentra instalado ningún motor de datos Microsoft Access 2007 o superior.")

            ' The slots are source, destination, locale, options and source password. Missing
            ' leaves a slot at the engine's default.
            Dim parameters As Object() = New Object(4) {source, destiny, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value}
            Const cCOUNTRYInter As String = ";LANGID=0x0409;CP=1252;COUNTRY=0"
            Dim stringCountry As String = Nothing

            If useLanguageGeneral = True Then stringCountry = cCOUNTRYInter

            ' A source password with no destination password leads to an empty ";pwd=" below, so
            ' the copy ends up with no password.
            isEncrypted = (Not String.IsNullOrEmpty(pwdSource) AndAlso String.IsNullOrEmpty(pwdDestiny))
            hasPwdDestiny = Not String.IsNullOrEmpty(pwdDestiny)

            If hasPwdDestiny Then
                ' When no language was chosen, stringCountry is Nothing, and VB concatenation
                ' treats that as "". The result is then just ";pwd=...".
                stringCountry = stringCountry + ";pwd=" + pwdDestiny
            ElseIf isEncrypted Then
                stringCountry = stringCountry + ";pwd="
            End If

            ' If nothing was built, Missing stays in place and the engine keeps its default
            ' locale.
            If Not stringCountry Is Nothing Then parameters(2) = stringCountry

            ' This is true only for the formats below dbVersion120, such as 1, 8, 16, 32 and 64.
            ' Those get an encrypt or decrypt bit, while dbVersion120 and dbVersion140 are passed
            ' unchanged.
            isVersionFormat = (version < AccessDatabaseTypeEnum.dbVersion120 AndAlso version <> AccessDatabaseTypeEnum.dbSameVersion)

            If isVersionFormat Then
                If hasPwdDestiny Then
                    ' Adding 2 or 4 sets an extra bit beside the version bit (in DAO's options, 2
                    ' is dbEncrypt and 4 is dbDecrypt). For example, dbVersion40 (64) becomes 66
                    ' with a destination password and 68 without one.
                    parameters(3) = version + 2
                Else
                    parameters(3) = version + 4
                End If

            ElseIf Not version = AccessDatabaseTypeEnum.dbSameVersion Then
                parameters(3) = version

            End If

            If Not String.IsNullOrEmpty(pwdSource) Then
                'La password de la base de datos que se desea compactar
                parameters(4) = ";pwd=" + pwdSource
            End If

            ExecuteMethod(objDBEngine, typeDBEngine, "CompactDatabase", parameters)

        Finally
            ' The engine is released even when compaction throws.
            If Not objDBEngine Is Nothing Then
                If Runtime.InteropServices.Marshal.IsComObject(objDBEngine) Then Runtime.InteropServices.Marshal.FinalReleaseComObject(objDBEngine)
                objDBEngine = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The values are single bits, so the checks above compare them numerically.
    ''' </summary>
    <Flags(), CLSCompliant(True)> _
    Public Enum AccessDatabaseTypeEnum

        dbSameVersion = 0
        '2001	Access 2000 database
        dbVersion10 = 1 << 0
        '2002	Access 2002 database
        '2003	Access 2003 database
        dbVersion11 = 1 << 3
        'Versiones 2007, 2010, 2013
        dbVersion120 = 1 << 7
        'Versiones 2016
        dbVersion140 = 1 << 8

        dbVersion20 = 1 << 4
        dbVersion30 = 1 << 5
        dbVersion40 = 1 << 6

    End Enum

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Inicia el motor de Bases de Datos de Microsoft Access
    ''' </summary>
    ''' <param name="progId"></param>
    ''' <param name="ty"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Private Function CreateObject(ByVal progId As String, ByRef ty As System.Type) As Object
        Dim ret As Object = Microsoft.VisualBasic.Interaction.CreateObject(progId)
        If Not ret Is Nothing Then ty = ret.GetType()
        Return ret
    End Function

    ''' <summary>
    ''' Ejecuta el método de una clase dada
    ''' </summary>
    Private Function ExecuteMethod(ByVal app As Object, _
            ByVal ty As System.Type, _
            ByVal methodName As String, _
            ByVal args As Object()) As Object

        Dim ret As Object = Nothing

        ' If either the object or the type is Nothing, nothing is invoked and Nothing is returned.
        If Not app Is Nothing AndAlso Not ty Is Nothing Then
            ret = ty.InvokeMember(methodName, _
            Reflection.BindingFlags.InvokeMethod Or _
            Reflection.BindingFlags.Public Or _
            Reflection.BindingFlags.Instance Or _
            Reflection.BindingFlags.IgnoreCase, _
            Nothing, app, args)
        End If

        Return ret

    End Function

#End Region

End Module
