''' <summary>
''' Keeps the program's settings in the per-user Visual Basic registry area through GetSetting and
''' SaveSetting, and mirrors each value into My.Settings. Every Lee function follows one scheme. If
''' My.Settings holds a value and the registry entry is empty, it seeds the registry from the
''' setting and reads that entry back. Otherwise the registry value wins: it is copied over the
''' setting and saved. Each Escribe function writes both stores, and GuardarConfiguraciones pushes
''' every mirrored setting under the Sigla section in one pass. Password-like values pass through
''' the text transforms at the end, which rely on NOMBREPrograma, InicioCarga.PassString and the
''' shared Res variable.
''' </summary>
Module Encriptador

#Region "Leer y Escribir Valores VB en Registro"

    ''' <summary>
    ''' Undoes EscribeClave in reverse order: BinaryToText turns each 8-digit group of the PASS
    ''' entry back into a character, then Decript with key 0 shifts each character back. With no
    ''' PASS entry, GetSetting returns "", BinaryToText yields a single Chr(0), and Decript runs on
    ''' that one character.
    ''' </summary>
    Public Function LeeClave(ByRef KEY As String) As String

        Dim Temporal As String = GetSetting(NOMBREPrograma, KEY, "PASS").ToString()

        Dim Temporal2 As String = BinaryToText(Temporal)

        LeeClave = (Decript(Temporal2, 0))

    End Function

    ''' <summary>
    ''' Encript runs first and TextToBinary second, so the registry holds only "0" and "1" digits,
    ''' eight per encrypted character; a three-character password is stored as 24 digits. It returns
    ''' True whenever it finishes, and a failing SaveSetting throws to the caller instead of
    ''' returning False.
    ''' </summary>
    Public Function EscribeClave(ByRef Clave As String, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "PASS", TextToBinary(Encript(Clave, 0)))

        EscribeClave = True

    End Function


    ''' <summary>
    ''' The registry entry "val0" under section KEY is the master copy once it exists. On first use
    ''' it is filled from My.Settings.Valor0, and after that every read also overwrites Valor0 and
    ''' persists My.Settings. LeeClave1, LeeClave2 and LeeClave3 repeat this scheme with their own
    ''' entries.
    ''' </summary>
    Public Function LeeClave0(ByRef KEY As String) As Integer

        ' And does not short-circuit, so GetSetting runs even when the first test fails. For a
        ' value-typed setting IsNothing is never True, so the branch depends only on the registry
        ' entry being empty.
        If CBool(Not IsNothing(My.Settings.Valor0)) And GetSetting(NOMBREPrograma, KEY, "val0").ToString() = "" Then
            Res = EscribeClave0(My.Settings.Valor0, KEY)
            ' GetSetting returns the stored text, and the Return converts it implicitly to
            ' Integer, so "5" becomes 5.
            Return GetSetting(NOMBREPrograma, KEY, "val0").ToString()
        Else
            ' CInt of the registry text throws InvalidCastException for non-numeric text,
            ' including an empty entry that reaches this branch.
            My.Settings.Valor0 = CInt(GetSetting(NOMBREPrograma, KEY, "val0").ToString())
            My.Settings.Save()
            Return My.Settings.Valor0
        End If

    End Function

    ''' <summary>
    ''' Writes the registry before the setting. SaveSetting stores the Integer as its decimal text,
    ''' which LeeClave0 converts back.
    ''' </summary>
    Public Function EscribeClave0(ByRef Clave As Integer, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "val0", Clave)
        My.Settings.Valor0 = Clave
        My.Settings.Save()

        EscribeClave0 = True

    End Function


    ''' <summary>
    ''' The result is assigned through the function name instead of Return. The implicit
    ''' String-to-Integer conversion behaves the same as in LeeClave0.
    ''' </summary>
    Public Function LeeClave1(ByRef KEY As String) As Integer

        If CBool(Not IsNothing(My.Settings.Valor1)) And GetSetting(NOMBREPrograma, KEY, "val1").ToString() = "" Then
            Res = EscribeClave1(My.Settings.Valor1, KEY)
            LeeClave1 = GetSetting(NOMBREPrograma, KEY, "val1").ToString()
        Else
            My.Settings.Valor1 = CInt(GetSetting(NOMBREPrograma, KEY, "val1").ToString())
            My.Settings.Save()
            LeeClave1 = My.Settings.Valor1
        End If

    End Function

    Public Function EscribeClave1(ByRef Clave As Integer, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "val1", Clave)
        My.Settings.Valor1 = Clave
        My.Settings.Save()

        EscribeClave1 = True

    End Function


    Public Function LeeClave2(ByRef KEY As String) As Integer

        If CBool(Not IsNothing(My.Settings.Valor2)) And GetSetting(NOMBREPrograma, KEY, "val2").ToString() = "" Then
            Res = EscribeClave2(My.Settings.Valor2, KEY)
            LeeClave2 = GetSetting(NOMBREPrograma, KEY, "val2").ToString()
        Else
            My.Settings.Valor2 = CInt(GetSetting(NOMBREPrograma, KEY, "val2").ToString())
            My.Settings.Save()
            LeeClave2 = My.Settings.Valor2
        End If

    End Function

    Public Function EscribeClave2(ByRef Clave As Integer, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "val2", Clave)
        My.Settings.Valor2 = Clave
        My.Settings.Save()

        EscribeClave2 = True

    End Function


    Public Function LeeClave3(ByRef KEY As String) As Integer

        If CBool(Not IsNothing(My.Settings.Valor1)) And GetSetting(NOMBREPrograma, KEY, "val3").ToString() = "" Then
            Res = EscribeClave3(My.Settings.Valor3, KEY)
            LeeClave3 = GetSetting(NOMBREPrograma, KEY, "val3").ToString()
        Else
            My.Settings.Valor3 = CInt(GetSetting(NOMBREPrograma, KEY, "val3").ToString())
            My.Settings.Save()
            LeeClave3 = My.Settings.Valor3
        End If

    End Function

    Public Function EscribeClave3(ByRef Clave As Integer, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "val3", Clave)
        My.Settings.Valor3 = Clave
        My.Settings.Save()

        EscribeClave3 = True

    End Function


    ''' <summary>
    ''' Handles the REG entry, which is stored encoded. The first branch decodes My.Settings.A0001
    ''' with BinaryToText and DeEncriptar, passes it to EscribeClave0001 to be re-encoded into the
    ''' registry, and then decodes the registry copy for the return. The second branch only decodes
    ''' the registry copy and caches the result in A0001.
    ''' </summary>
    Public Function LeeClave0001(ByRef KEY As String) As String

        If CBool(My.Settings.A0001 <> "") And GetSetting(NOMBREPrograma, KEY, "REG").ToString() = "" Then
            ' A0001 is decoded here because EscribeClave0001 applies Encriptar and TextToBinary to
            ' whatever it receives.
            Dim Temporal As String = BinaryToText(My.Settings.A0001)
            Dim Temporal2 As String = DeEncriptar(Temporal, 0)
            Res = EscribeClave0001(Temporal2, KEY)
            ' Reads REG back instead of reusing the decoded setting, so the returned value comes
            ' from what was actually written to the registry.
            Temporal2 = GetSetting(NOMBREPrograma, KEY, "REG").ToString()
            Dim Temporal3 As String = BinaryToText(Temporal2)
            LeeClave0001 = DeEncriptar(Temporal3, 0)
        Else
            Dim Temporal2 As String = GetSetting(NOMBREPrograma, KEY, "REG").ToString()
            Dim Temporal3 As String = BinaryToText(Temporal2)
            LeeClave0001 = DeEncriptar(Temporal3, 0)
            My.Settings.A0001 = LeeClave0001
            My.Settings.Save()
        End If

    End Function

    ''' <summary>
    ''' The stored form is Encriptar's hex text passed through TextToBinary, so each hex digit
    ''' becomes eight binary digits; hex "41" becomes "0011010000110001". A0001 keeps Clave exactly
    ''' as passed in.
    ''' </summary>
    Public Function EscribeClave0001(ByRef Clave As String, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "REG", TextToBinary(Encriptar(Clave, 0)))
        My.Settings.A0001 = Clave
        My.Settings.Save()
        EscribeClave0001 = True

    End Function


    ''' <summary>
    ''' Unlike the others, it uses MSDN as both the application and section name, takes no KEY, and
    ''' stores the Config text without any encoding.
    ''' </summary>
    Public Function LeeClave0002() As String

        If CBool(My.Settings.A0002 <> "") And GetSetting(MSDN, MSDN, "Config").ToString() = "" Then
            Res = EscribeClave0002(My.Settings.A0002)
            LeeClave0002 = GetSetting(MSDN, MSDN, "Config").ToString()
        Else
            LeeClave0002 = GetSetting(MSDN, MSDN, "Config").ToString()
            My.Settings.A0002 = LeeClave0002
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeClave0002(ByRef Clave As String) As Boolean

        SaveSetting(MSDN, MSDN, "Config", Clave)
        My.Settings.A0002 = Clave
        My.Settings.Save()
        EscribeClave0002 = True
    End Function

#End Region

#Region "Leer y Escribir Archivos INI en Registro"

    ''' <summary>
    ''' For string settings the seeding test is a non-empty check. When both the setting and the
    ''' registry entry are empty, the second branch returns "" and saves "" back to
    ''' My.Settings.Impresora.
    ''' </summary>
    Public Function LeeImpresora(ByRef KEY As String) As String

        If CBool(My.Settings.Impresora <> "") And GetSetting(NOMBREPrograma, KEY, "Impresora").ToString() = "" Then
            Res = EscribeImpresora(My.Settings.Impresora, KEY)
            LeeImpresora = GetSetting(NOMBREPrograma, KEY, "Impresora").ToString()
        Else
            LeeImpresora = GetSetting(NOMBREPrograma, KEY, "Impresora").ToString()
            My.Settings.Impresora = LeeImpresora
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeImpresora(ByRef Clave As String, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "Impresora", Clave)
        My.Settings.Impresora = Clave
        My.Settings.Save()
        EscribeImpresora = True

    End Function


    ''' <summary>
    ''' Same scheme as LeeImpresora, keyed on the ImpresoraTickets entry.
    ''' </summary>
    Public Function LeeImpresoraTickets(ByRef KEY As String) As String

        If CBool(My.Settings.ImpresoraTickets <> "") And GetSetting(NOMBREPrograma, KEY, "ImpresoraTickets").ToString() = "" Then
            Res = EscribeImpresoraTickets(My.Settings.ImpresoraTickets, KEY)
            LeeImpresoraTickets = GetSetting(NOMBREPrograma, KEY, "ImpresoraTickets").ToString()
        Else
            LeeImpresoraTickets = GetSetting(NOMBREPrograma, KEY, "ImpresoraTickets").ToString()
            My.Settings.ImpresoraTickets = LeeImpresoraTickets
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeImpresoraTickets(ByRef Clave As String, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "ImpresoraTickets", Clave)
        My.Settings.ImpresoraTickets = Clave
        My.Settings.Save()
        EscribeImpresoraTickets = True

    End Function


    ''' <summary>
    ''' Same scheme as LeeImpresora, keyed on the TicketeraUSB entry.
    ''' </summary>
    Public Function LeeTicketeraUSB(ByRef KEY As String) As String

        If CBool(My.Settings.TicketeraUSB <> "") And GetSetting(NOMBREPrograma, KEY, "TicketeraUSB").ToString() = "" Then
            Res = EscribeTicketeraUSB(My.Settings.TicketeraUSB, KEY)
            LeeTicketeraUSB = GetSetting(NOMBREPrograma, KEY, "TicketeraUSB").ToString()
        Else
            LeeTicketeraUSB = GetSetting(NOMBREPrograma, KEY, "TicketeraUSB").ToString()
            My.Settings.TicketeraUSB = LeeTicketeraUSB
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeTicketeraUSB(ByRef Clave As String, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "TicketeraUSB", Clave)
        My.Settings.TicketeraUSB = Clave
        My.Settings.Save()
        EscribeTicketeraUSB = True

    End Function


    ''' <summary>
    ''' SaveSetting stores a Boolean as the text "True" or "False", and assigning that text to the
    ''' Boolean result converts it back. An empty entry reaching the second branch cannot be
    ''' converted and throws.
    ''' </summary>
    Public Function LeeSeleccionLogo(ByRef KEY As String) As Boolean

        If CBool(Not IsNothing(My.Settings.SeleccionLogo)) And GetSetting(NOMBREPrograma, KEY, "SeleccionLogo").ToString() = "" Then
            Res = EscribeSeleccionLogo(My.Settings.SeleccionLogo, KEY)
            LeeSeleccionLogo = GetSetting(NOMBREPrograma, KEY, "SeleccionLogo").ToString()
        Else
            LeeSeleccionLogo = GetSetting(NOMBREPrograma, KEY, "SeleccionLogo").ToString()
            My.Settings.SeleccionLogo = LeeSeleccionLogo
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeSeleccionLogo(ByRef Clave As Boolean, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "SeleccionLogo", Clave)
        My.Settings.SeleccionLogo = Clave
        My.Settings.Save()
        EscribeSeleccionLogo = True

    End Function



    ''' <summary>
    ''' MediaHoja, PuertoUSB, PuertoSerie, Ticketera, Combinado, MatrizTickets, Apaisada and
    ''' MarcadeAgua use this same Boolean round trip through "True"/"False" text.
    ''' </summary>
    Public Function LeeMediaHoja(ByRef KEY As String) As Boolean

        If CBool(Not IsNothing(My.Settings.MediaHoja)) And GetSetting(NOMBREPrograma, KEY, "MediaHoja").ToString() = "" Then
            Res = EscribeMediaHoja(My.Settings.MediaHoja, KEY)
            LeeMediaHoja = GetSetting(NOMBREPrograma, KEY, "MediaHoja").ToString()
        Else
            LeeMediaHoja = GetSetting(NOMBREPrograma, KEY, "MediaHoja").ToString()
            My.Settings.MediaHoja = LeeMediaHoja
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeMediaHoja(ByRef Clave As Boolean, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "MediaHoja", Clave)
        My.Settings.MediaHoja = Clave
        My.Settings.Save()
        EscribeMediaHoja = True

    End Function



    Public Function LeePuertoUSB(ByRef KEY As String) As Boolean

        If CBool(Not IsNothing(My.Settings.PuertoUSB)) And GetSetting(NOMBREPrograma, KEY, "PuertoUSB").ToString() = "" Then
            Res = EscribePuertoUSB(My.Settings.PuertoUSB, KEY)
            LeePuertoUSB = GetSetting(NOMBREPrograma, KEY, "PuertoUSB").ToString()

        Else
            LeePuertoUSB = GetSetting(NOMBREPrograma, KEY, "PuertoUSB").ToString()
            My.Settings.PuertoUSB = LeePuertoUSB
            My.Settings.Save()
        End If

    End Function

    Public Function EscribePuertoUSB(ByRef Clave As Boolean, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "PuertoUSB", Clave)
        My.Settings.PuertoUSB = Clave
        My.Settings.Save()
        EscribePuertoUSB = True

    End Function



    Public Function LeePuertoSerie(ByRef KEY As String) As Boolean

        If CBool(Not IsNothing(My.Settings.PuertoSerie)) And GetSetting(NOMBREPrograma, KEY, "PuertoSerie").ToString() = "" Then
            Res = EscribePuertoSerie(My.Settings.PuertoSerie, KEY)
            LeePuertoSerie = GetSetting(NOMBREPrograma, KEY, "PuertoSerie").ToString()

        Else
            LeePuertoSerie = GetSetting(NOMBREPrograma, KEY, "PuertoSerie").ToString()
            My.Settings.PuertoSerie = LeePuertoSerie
            My.Settings.Save()
        End If

    End Function

    Public Function EscribePuertoSerie(ByRef Clave As Boolean, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "PuertoSerie", Clave)
        My.Settings.PuertoSerie = Clave
        My.Settings.Save()
        EscribePuertoSerie = True

    End Function

    Public Function LeeTicketera(ByRef KEY As String) As Boolean

        If CBool(Not IsNothing(My.Settings.Ticketera)) And GetSetting(NOMBREPrograma, KEY, "Ticketera").ToString() = "" Then
            Res = EscribeTicketera(My.Settings.Ticketera, KEY)
            LeeTicketera = GetSetting(NOMBREPrograma, KEY, "Ticketera").ToString()
        Else
            LeeTicketera = GetSetting(NOMBREPrograma, KEY, "Ticketera").ToString()
            My.Settings.Ticketera = LeeTicketera
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeTicketera(ByRef Clave As Boolean, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "Ticketera", Clave)
        My.Settings.Ticketera = Clave
        My.Settings.Save()
        EscribeTicketera = True

    End Function


    Public Function LeeCombinado(ByRef KEY As String) As Boolean

        If CBool(Not IsNothing(My.Settings.Combinado)) And GetSetting(NOMBREPrograma, KEY, "Combinado").ToString() = "" Then
            Res = EscribeCombinado(My.Settings.Combinado, KEY)
            LeeCombinado = GetSetting(NOMBREPrograma, KEY, "Combinado").ToString()
        Else
            LeeCombinado = GetSetting(NOMBREPrograma, KEY, "Combinado").ToString()
            My.Settings.Combinado = LeeCombinado
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeCombinado(ByRef Clave As Boolean, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "Combinado", Clave)
        My.Settings.Combinado = Clave
        My.Settings.Save()
        EscribeCombinado = True

    End Function

    Public Function LeeMatrizTickets(ByRef KEY As String) As Boolean

        If CBool(Not IsNothing(My.Settings.MatrizPuntosTickets)) And GetSetting(NOMBREPrograma, KEY, "MatrizTickets").ToString() = "" Then
            Res = EscribeMatrizTickets(My.Settings.MatrizPuntosTickets, KEY)
            LeeMatrizTickets = GetSetting(NOMBREPrograma, KEY, "MatrizTickets").ToString()
        Else
            LeeMatrizTickets = GetSetting(NOMBREPrograma, KEY, "MatrizTickets").ToString()
            My.Settings.MatrizPuntosTickets = LeeMatrizTickets
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeMatrizTickets(ByRef Clave As Boolean, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "MatrizTickets", Clave)
        My.Settings.MatrizPuntosTickets = Clave
        My.Settings.Save()
        EscribeMatrizTickets = True

    End Function


    Public Function LeeMatrizInformes(ByRef KEY As String) As Boolean

        If CBool(Not IsNothing(My.Settings.MatrizPuntosTickets)) And GetSetting(NOMBREPrograma, KEY, "MatrizInformes").ToString() = "" Then
            Res = EscribeMatrizInformes(My.Settings.MatrizPuntosInforme, KEY)
            LeeMatrizInformes = GetSetting(NOMBREPrograma, KEY, "MatrizInformes").ToString()
        Else
            LeeMatrizInformes = GetSetting(NOMBREPrograma, KEY, "MatrizInformes").ToString()
            My.Settings.MatrizPuntosInforme = LeeMatrizInformes
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeMatrizInformes(ByRef Clave As Boolean, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "MatrizInformes", Clave)
        My.Settings.MatrizPuntosInforme = Clave
        My.Settings.Save()
        EscribeMatrizInformes = True

    End Function


    Public Function LeeApaisada(ByRef KEY As String) As Boolean

        If CBool(Not IsNothing(My.Settings.Apaisada)) And GetSetting(NOMBREPrograma, KEY, "Apaisada").ToString() = "" Then
            Res = EscribeApaisada(My.Settings.Apaisada, KEY)
            LeeApaisada = GetSetting(NOMBREPrograma, KEY, "Apaisada").ToString()
        Else
            LeeApaisada = GetSetting(NOMBREPrograma, KEY, "Apaisada").ToString()
            My.Settings.Apaisada = LeeApaisada
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeApaisada(ByRef Clave As Boolean, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "Apaisada", Clave)
        My.Settings.Apaisada = Clave
        My.Settings.Save()
        EscribeApaisada = True

    End Function


    ''' <summary>
    ''' The Integer counterpart without CInt: the registry text converts implicitly when assigned to
    ''' the Integer result, so "3" returns 3.
    ''' </summary>
    Public Function LeeMC(ByRef KEY As String) As Integer

        If CBool(Not IsNothing(My.Settings.MC)) And GetSetting(NOMBREPrograma, KEY, "MC").ToString = "" Then
            Res = EscribeMC(My.Settings.MC, KEY)
            LeeMC = GetSetting(NOMBREPrograma, KEY, "MC").ToString()

        Else
            LeeMC = GetSetting(NOMBREPrograma, KEY, "MC").ToString()
            My.Settings.MC = LeeMC
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeMC(ByRef Clave As Integer, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "MC", Clave)
        My.Settings.MC = Clave
        My.Settings.Save()

        EscribeMC = True

    End Function


    ''' <summary>
    ''' Same scheme as LeeImpresora, keyed on the Logo entry.
    ''' </summary>
    Public Function LeeLogo(ByRef KEY As String) As String

        If CBool(My.Settings.Logo <> "") And GetSetting(NOMBREPrograma, KEY, "Logo").ToString() = "" Then
            Res = EscribeLogo(My.Settings.Logo, KEY)
            LeeLogo = GetSetting(NOMBREPrograma, KEY, "Logo").ToString()

        Else
            LeeLogo = GetSetting(NOMBREPrograma, KEY, "Logo").ToString()
            My.Settings.Logo = LeeLogo
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeLogo(ByRef Clave As String, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "Logo", Clave)
        My.Settings.Logo = Clave
        My.Settings.Save()
        EscribeLogo = True
    End Function


    ''' <summary>
    ''' A thin wrapper around the Font constructor, which rejects a size of zero or less. Val("")
    ''' gives 0, so an empty size entry makes the callers below throw here.
    ''' </summary>
    Public Function FuenteFromString(ByVal Nombre As String, ByVal Tamaño As Single, ByVal Estilo As System.Drawing.FontStyle) As System.Drawing.Font

        Return New System.Drawing.Font(Nombre, Tamaño, Estilo)

    End Function


    ''' <summary>
    ''' Val turns each byte into a Double, which narrows implicitly into the Integer parameters of
    ''' Color.FromArgb.
    ''' </summary>
    Public Function ColorFromnARBG(ByVal ColorA As Byte, ByVal ColorR As Byte, ByVal ColorG As Byte, ByVal ColorB As Byte) As System.Drawing.Color

        Return System.Drawing.Color.FromArgb(Val(255), Val(ColorR), Val(ColorG), Val(ColorB))

    End Function


    ''' <summary>
    ''' A font is stored as three entries: name, size and style. The seeding branch runs only when
    ''' all three are empty, so a partially written set is read as it is.
    ''' </summary>
    Public Function LeeFuenteLogo(ByRef KEY As String) As System.Drawing.Font

        If CBool(Not IsNothing(My.Settings.FuenteLogo)) And
            GetSetting(NOMBREPrograma, KEY, "FuenteLogo") = "" And
            GetSetting(NOMBREPrograma, KEY, "TamañoLogo") = "" And
            GetSetting(NOMBREPrograma, KEY, "EstiloLogo") = "" Then
            Res = EscribeFuenteLogo(My.Settings.FuenteLogo, KEY)
            ' Val always parses "." as the decimal point whatever the culture, matching the
            ' invariant-culture size written by EscribeFuenteLogo; "9.75" gives 9.75. The style
            ' text converts implicitly to FontStyle, so "3" becomes Bold Or Italic.
            LeeFuenteLogo = FuenteFromString(GetSetting(NOMBREPrograma, KEY, "FuenteLogo"),
                                             Val(GetSetting(NOMBREPrograma, KEY, "TamañoLogo")),
                                             GetSetting(NOMBREPrograma, KEY, "EstiloLogo"))
        Else
            LeeFuenteLogo = FuenteFromString(GetSetting(NOMBREPrograma, KEY, "FuenteLogo"),
                                             Val(GetSetting(NOMBREPrograma, KEY, "TamañoLogo")),
                                             GetSetting(NOMBREPrograma, KEY, "EstiloLogo"))
            My.Settings.FuenteLogo = LeeFuenteLogo
            My.Settings.Save()
        End If

    End Function

    ''' <summary>
    ''' The size is written with the invariant culture, so 9.75 is stored as "9.75" and never as
    ''' "9,75". The style is stored as its underlying number, so Bold Or Italic becomes "3".
    ''' </summary>
    Public Function EscribeFuenteLogo(ByRef Clave As System.Drawing.Font, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "FuenteLogo", Clave.Name)
        SaveSetting(NOMBREPrograma, KEY, "TamañoLogo", Clave.Size.ToString(System.Globalization.CultureInfo.InvariantCulture))
        SaveSetting(NOMBREPrograma, KEY, "EstiloLogo", Clave.Style)
        My.Settings.FuenteLogo = Clave
        My.Settings.Save()
        EscribeFuenteLogo = True

    End Function


    ''' <summary>
    ''' Stores the printing font in the same three-entry form, but only the size entry decides
    ''' whether to seed from My.Settings.TamañoFuente.
    ''' </summary>
    Public Function LeeTamañoFuenteImpresion(ByRef KEY As String) As System.Drawing.Font

        If CBool(Not IsNothing(My.Settings.TamañoFuente)) And GetSetting(NOMBREPrograma, KEY, "TamañoFuenteImpresion").ToString() = "" Then
            Res = EscribeTamañoFuenteImpresion(My.Settings.TamañoFuente, KEY)
            LeeTamañoFuenteImpresion = FuenteFromString(GetSetting(NOMBREPrograma, KEY, "FuenteImpresion"),
                                             Val(GetSetting(NOMBREPrograma, KEY, "TamañoFuenteImpresion")),
                                             GetSetting(NOMBREPrograma, KEY, "EstiloImpresion"))
        Else
            LeeTamañoFuenteImpresion = FuenteFromString(GetSetting(NOMBREPrograma, KEY, "FuenteImpresion"),
                                             Val(GetSetting(NOMBREPrograma, KEY, "TamañoFuenteImpresion")),
                                             GetSetting(NOMBREPrograma, KEY, "EstiloImpresion"))
            My.Settings.TamañoFuente = LeeTamañoFuenteImpresion
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeTamañoFuenteImpresion(ByRef Clave As System.Drawing.Font, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "FuenteImpresion", Clave.Name)
        SaveSetting(NOMBREPrograma, KEY, "TamañoFuenteImpresion", Clave.Size.ToString(System.Globalization.CultureInfo.InvariantCulture))
        SaveSetting(NOMBREPrograma, KEY, "EstiloImpresion", Clave.Style)
        My.Settings.TamañoFuente = Clave
        My.Settings.Save()
        EscribeTamañoFuenteImpresion = True

    End Function


    ''' <summary>
    ''' A colour is stored as four entries A, R, G and B. Seeding happens only when all four are
    ''' empty.
    ''' </summary>
    Public Function LeeColorLogoFore(ByRef KEY As String) As System.Drawing.Color

        If CBool(Not IsNothing(My.Settings.ColorLogoFore)) And GetSetting(NOMBREPrograma, KEY, "ForeColorA").ToString() = "" And GetSetting(NOMBREPrograma, KEY, "ForeColorR").ToString() = "" And GetSetting(NOMBREPrograma, KEY, "ForeColorG").ToString() = "" And GetSetting(NOMBREPrograma, KEY, "ForeColorB").ToString() = "" Then
            Res = EscribeColorLogoFore(My.Settings.ColorLogoFore, KEY)
            ' Each registry string is converted implicitly to Byte on the way into ColorFromnARBG.
            ' Text that is empty or outside 0–255 throws InvalidCastException or
            ' OverflowException.
            LeeColorLogoFore = ColorFromnARBG(GetSetting(NOMBREPrograma, KEY, "ForeColorA").ToString(), GetSetting(NOMBREPrograma, KEY, "ForeColorR").ToString(), GetSetting(NOMBREPrograma, KEY, "ForeColorG").ToString(), GetSetting(NOMBREPrograma, KEY, "ForeColorB").ToString())
        Else
            LeeColorLogoFore = ColorFromnARBG(GetSetting(NOMBREPrograma, KEY, "ForeColorA").ToString(), GetSetting(NOMBREPrograma, KEY, "ForeColorR").ToString(), GetSetting(NOMBREPrograma, KEY, "ForeColorG").ToString(), GetSetting(NOMBREPrograma, KEY, "ForeColorB").ToString())
            My.Settings.ColorLogoFore = LeeColorLogoFore
            My.Settings.Save()
        End If

    End Function

    ''' <summary>
    ''' Each byte component is written as decimal text, so a colour with A=255, R=0, G=128, B=64
    ''' yields the entries "255", "0", "128" and "64".
    ''' </summary>
    Public Function EscribeColorLogoFore(ByRef Clave As System.Drawing.Color, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "ForeColorA", Clave.A)
        SaveSetting(NOMBREPrograma, KEY, "ForeColorR", Clave.R)
        SaveSetting(NOMBREPrograma, KEY, "ForeColorG", Clave.G)
        SaveSetting(NOMBREPrograma, KEY, "ForeColorB", Clave.B)
        My.Settings.ColorLogoFore = Clave
        My.Settings.Save()
        EscribeColorLogoFore = True

    End Function


    ''' <summary>
    ''' Same four-entry scheme as LeeColorLogoFore, under the BackColor entries.
    ''' </summary>
    Public Function LeeColorLogoBack(ByRef KEY As String) As System.Drawing.Color

        If CBool(Not IsNothing(My.Settings.ColorLogoBack)) And GetSetting(NOMBREPrograma, KEY, "BackColorA").ToString() = "" And GetSetting(NOMBREPrograma, KEY, "BackColorR").ToString = "" And GetSetting(NOMBREPrograma, KEY, "BackColorG").ToString = "" And GetSetting(NOMBREPrograma, KEY, "BackColorB").ToString = "" Then
            Res = EscribeColorLogoBack(My.Settings.ColorLogoBack, KEY)
            LeeColorLogoBack = ColorFromnARBG(GetSetting(NOMBREPrograma, KEY, "BackColorA").ToString(), GetSetting(NOMBREPrograma, KEY, "BackColorR").ToString(), GetSetting(NOMBREPrograma, KEY, "BackColorG").ToString(), GetSetting(NOMBREPrograma, KEY, "BackColorB").ToString())
        Else
            LeeColorLogoBack = ColorFromnARBG(GetSetting(NOMBREPrograma, KEY, "BackColorA").ToString(), GetSetting(NOMBREPrograma, KEY, "BackColorR").ToString(), GetSetting(NOMBREPrograma, KEY, "BackColorG").ToString(), GetSetting(NOMBREPrograma, KEY, "BackColorB").ToString())
            My.Settings.ColorLogoBack = LeeColorLogoBack
            My.Settings.Save()
        End If

    End Function


    Public Function EscribeColorLogoBack(ByRef Clave As System.Drawing.Color, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "BackColorA", Clave.A)
        SaveSetting(NOMBREPrograma, KEY, "BackColorR", Clave.R)
        SaveSetting(NOMBREPrograma, KEY, "BackColorG", Clave.G)
        SaveSetting(NOMBREPrograma, KEY, "BackColorB", Clave.B)
        My.Settings.ColorLogoBack = Clave
        My.Settings.Save()
        EscribeColorLogoBack = True

    End Function


    Public Function LeeMarcadeAgua(ByRef KEY As String) As Boolean

        If CBool(Not IsNothing(My.Settings.MarcadeAgua)) And GetSetting(NOMBREPrograma, KEY, "MarcadeAgua").ToString() = "" Then
            Res = EscribeMarcadeAgua(My.Settings.MarcadeAgua, KEY)
            LeeMarcadeAgua = GetSetting(NOMBREPrograma, KEY, "MarcadeAgua").ToString()
        Else
            LeeMarcadeAgua = GetSetting(NOMBREPrograma, KEY, "MarcadeAgua").ToString()
            My.Settings.MarcadeAgua = LeeMarcadeAgua
            My.Settings.Save()
        End If

    End Function

    Public Function EscribeMarcadeAgua(ByRef Clave As Boolean, ByRef KEY As String) As Boolean

        SaveSetting(NOMBREPrograma, KEY, "MarcadeAgua", Clave)
        My.Settings.MarcadeAgua = Clave
        My.Settings.Save()
        EscribeMarcadeAgua = True

    End Function


    ''' <summary>
    ''' Copies the current My.Settings values into the registry under section Sigla in a fixed
    ''' order. Each Escribe call also saves My.Settings, so settings are persisted once per value.
    ''' If any call throws, the entries already written stay written.
    ''' </summary>
    Public Function GuardarConfiguraciones() As Boolean

        Try

            Res = EscribeImpresora(My.Settings.Impresora, Sigla)

            Res = EscribeImpresoraTickets(My.Settings.ImpresoraTickets, Sigla)

            Res = EscribeTicketeraUSB(My.Settings.TicketeraUSB, Sigla)

            Res = EscribeSeleccionLogo(My.Settings.SeleccionLogo, Sigla)

            Res = EscribePuertoSerie(My.Settings.PuertoSerie, Sigla)

            Res = EscribePuertoUSB(My.Settings.PuertoUSB, Sigla)

            Res = EscribeTicketera(My.Settings.Ticketera, Sigla)

            Res = EscribeCombinado(My.Settings.Combinado, Sigla)

            Res = EscribeMatrizTickets(My.Settings.MatrizPuntosTickets, Sigla)

            Res = EscribeMatrizInformes(My.Settings.MatrizPuntosInforme, Sigla)


            Res = EscribeApaisada(My.Settings.Apaisada, Sigla)

            Res = EscribeMC(My.Settings.MC, Sigla)

            Res = EscribeLogo(My.Settings.Logo, Sigla)

            Res = EscribeFuenteLogo(My.Settings.FuenteLogo, Sigla)

            Res = EscribeColorLogoFore(My.Settings.ColorLogoFore, Sigla)

            Res = EscribeColorLogoBack(My.Settings.ColorLogoBack, Sigla)

            Res = EscribeMarcadeAgua(My.Settings.MarcadeAgua, Sigla)

            Res = EscribeMediaHoja(My.Settings.MediaHoja, Sigla)

            Res = EscribeTamañoFuenteImpresion(My.Settings.TamañoFuente, Sigla)

            Res = EscribeClave0(My.Settings.Valor0, Sigla)
            Res = EscribeClave1(My.Settings.Valor1, Sigla)
            Res = EscribeClave2(My.Settings.Valor2, Sigla)
            Res = EscribeClave3(My.Settings.Valor3, Sigla)

            ' Set only after every write has succeeded; on any exception the function returns the
            ' Boolean default, False.
            GuardarConfiguraciones = True

        Catch ex As Exception
            ' Shows a generic message and then the exception text as two separate boxes; no
            ' rethrow follows.
            MsgBox("Error en guardar Configuraciones")
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "Funciones en Visual Basic para Encriptar y Desencriptar"

    ''' <summary>
    ''' Finds the code of a character by testing Chr(0) through Chr(255) in order and stopping at
    ''' the first match. Chr maps codes 128–255 through the system ANSI code page, so the result
    ''' follows that page.
    ''' </summary>
    Public Function ChrAscii(ByRef Char_Renamed As String) As Integer

        Dim Retorno As Integer = 0

        ChrAscii = Retorno

        For Retorno = 0 To 255 Step 1
            ' Only the first character is examined. An empty string, or a character with no code
            ' in the page, leaves the result at 0.
            If Mid(Char_Renamed, 1, 1) = Chr(Retorno) Then
                ChrAscii = Retorno
                Exit For
            End If
        Next Retorno

    End Function


    ''' <summary>
    ''' Turns each character into eight "0"/"1" digits, most significant bit first, so the output is
    ''' always eight times the input length. Because ChrAscii never exceeds 255, the eight
    ''' subtractions below account for the whole value.
    ''' </summary>
    Public Function TextToBinary(ByRef StringT As String) As String

        Dim AsciiN
        Dim BinaryString As String

        Dim i As Integer
        Dim Caracter As String

        Dim BinNumero As String

        BinaryString = ""

        For i = 1 To Len(StringT)
            Caracter = Mid(StringT, i, 1)
            AsciiN = ChrAscii(Caracter)
            ' Successive subtraction of 128, 64, … 1 emits a digit per weight; "A" is 65, which
            ' takes the 64 and 1 weights and gives "01000001".
            If AsciiN >= 128 Then
                BinNumero = "1"
                AsciiN = AsciiN - 128
            Else
                BinNumero = "0"
            End If
            BinaryString = BinaryString & BinNumero

            If AsciiN >= 64 Then
                BinNumero = "1"
                AsciiN = AsciiN - 64
            Else
                BinNumero = "0"
            End If
            BinaryString = BinaryString & BinNumero

            If AsciiN >= 32 Then
                BinNumero = "1"
                AsciiN = AsciiN - 32
            Else
                BinNumero = "0"
            End If
            BinaryString = BinaryString & BinNumero

            If AsciiN >= 16 Then
                BinNumero = "1"
                AsciiN = AsciiN - 16
            Else
                BinNumero = "0"
            End If
            BinaryString = BinaryString & BinNumero

            If AsciiN >= 8 Then
                BinNumero = "1"
                AsciiN = AsciiN - 8
            Else
                BinNumero = "0"
            End If
            BinaryString = BinaryString & BinNumero

            If AsciiN >= 4 Then
                BinNumero = "1"
                AsciiN = AsciiN - 4
            Else
                BinNumero = "0"
            End If
            BinaryString = BinaryString & BinNumero

            If AsciiN >= 2 Then
                BinNumero = "1"
                AsciiN = AsciiN - 2
            Else
                BinNumero = "0"
            End If
            BinaryString = BinaryString & BinNumero

            If AsciiN >= 1 Then
                BinNumero = "1"
                AsciiN = AsciiN - 1
            Else
                BinNumero = "0"
            End If
            BinaryString = BinaryString & BinNumero

            If Mid(StringT, i + 1, 1) = " " Then
                BinaryString = BinaryString
            Else
                BinaryString = BinaryString
            End If
        Next i


        TextToBinary = BinaryString

    End Function


    ''' <summary>
    ''' Rebuilds text from a digit string eight digits at a time: "0100000101000010" gives codes 65
    ''' and 66, that is "AB".
    ''' </summary>
    Public Function BinaryToText(ByRef BinaryString As String) As String

        Dim i As Integer
        Dim CorrectBin As String
        Dim Text As String
        Dim TextNumber As Integer
        Dim Temporal As String
        Dim AsciiNumber As Integer

        Text = ""
        AsciiNumber = 0

        Do
            ' Positions past the end of the string read as "" through Mid and count as zero bits,
            ' so a short last group such as "101" gives 128 + 32 = 160.
            For i = 1 To 8
                Temporal = Mid(BinaryString, i, 1)
                Select Case Temporal
                    Case "1"
                        If i = 1 Then
                            AsciiNumber = AsciiNumber + 128
                        ElseIf i = 2 Then
                            AsciiNumber = AsciiNumber + 64
                        ElseIf i = 3 Then
                            AsciiNumber = AsciiNumber + 32
                        ElseIf i = 4 Then
                            AsciiNumber = AsciiNumber + 16
                        ElseIf i = 5 Then
                            AsciiNumber = AsciiNumber + 8
                        ElseIf i = 6 Then
                            AsciiNumber = AsciiNumber + 4
                        ElseIf i = 7 Then
                            AsciiNumber = AsciiNumber + 2
                        ElseIf i = 8 Then
                            AsciiNumber = AsciiNumber + 1
                        End If

                End Select
            Next i

            TextNumber = AsciiNumber
            Text = Text & Chr(TextNumber)

            ' Drops the first eight digits and loops on the rest. The check comes after a
            ' character is appended, so an empty input still produces one Chr(0).
            CorrectBin = Mid(BinaryString, 9)
            If CorrectBin = "" Then
                BinaryToText = Text
                Exit Do
            Else
                BinaryString = CorrectBin
                ' The accumulator is reset here because each group must start from zero.
                AsciiNumber = 0
            End If

        Loop

    End Function


    ''' <summary>
    ''' Returns False at the first character that is neither "0" nor "1", and True otherwise; an
    ''' empty string returns True.
    ''' </summary>
    Public Function IsBinary(ByRef StringB As String) As Boolean

        Dim Temporal As String
        Dim Indice As Integer

        For Indice = 1 To Len(StringB)

            Temporal = Mid(StringB, Indice, 1)
            If Not Temporal = "0" Or Not Temporal = "1" Then
                If Not Temporal = "0" And Not Temporal = "1" Then
                    IsBinary = False
                    Exit Function
                End If
            End If

        Next Indice

        IsBinary = True

    End Function


    ''' <summary>
    ''' Shifts each character by a key amount taken from InicioCarga.PassString(Indice) at position
    ''' ContadorK. The Select on Indice chooses between a wrap over the whole 32–255 range and a
    ''' wrap inside the capital letters 65–90.
    ''' </summary>
    Public Function Encript(ByRef txt As String, ByVal Indice As Integer) As String
        Dim Car As Char
        Dim txts, ContadorK As Short
        ContadorK = 1
        Car = ""
        Encript = ""
        ' The loop counter and ContadorK are Short, so the loop only covers strings whose length
        ' fits in a Short.
        For txts = 1 To Len(txt)
            Car = Mid(txt, txts, 1)
            Select Case Indice
                Case 0, 2, 4, 8, 10, 12 'Encriptar
                    ' A sum above 255 wraps back above 31; a code of 250 with a shift of 10 gives
                    ' 260, which becomes 260 - 255 + 32 = 37.
                    If Asc(Car) + InicioCarga.PassString(Indice)(ContadorK) > 255 Then
                        Encript = Encript & Chr(Asc(Car) + InicioCarga.PassString(Indice)(ContadorK) - 255 + 32)
                    Else
                        Encript = Encript & Chr(Asc(Car) + InicioCarga.PassString(Indice)(ContadorK))
                    End If
                Case 1, 3, 5, 7, 9, 11 ' Encriptar solo letras
                    ' A sum above 90 wraps into the capitals; "Y" (89) with a shift of 3 gives 92,
                    ' which becomes 92 - 90 + 65 = 67, "C". A sum below 65 has 65 added.
                    If Asc(Car) + InicioCarga.PassString(Indice)(ContadorK) > 90 Then
                        Encript = Encript & Chr(Asc(Car) + InicioCarga.PassString(Indice)(ContadorK) - 90 + 65)
                    Else
                        If Asc(Car) + InicioCarga.PassString(Indice)(ContadorK) < 65 Then
                            Encript = Encript & Chr(Asc(Car) + InicioCarga.PassString(Indice)(ContadorK) + 65)
                        Else
                            Encript = Encript & Chr(Asc(Car) + InicioCarga.PassString(Indice)(ContadorK))
                        End If
                    End If
            End Select
            ' The key position cycles 1 to 10, so the eleventh character reuses the shift applied
            ' to the first.
            ContadorK = ContadorK + 1
            If ContadorK > 10 Then ContadorK = 1
        Next txts
    End Function

    ''' <summary>
    ''' Subtracts the same per-position shift that Encript adds, cycling ContadorK 1 to 10 in the
    ''' same way so that positions line up.
    ''' </summary>
    Public Function Decript(ByRef txt As String, ByVal Indice As Integer) As String
        Dim Car As Char
        Dim txts, ContadorK As Short
        ContadorK = 1
        Car = ""
        Decript = ""
        For txts = 1 To Len(txt)
            Car = Mid(txt, txts, 1)
            Select Case Indice
                Case 0, 2, 4, 6, 8, 10, 12 'Encriptar
                    ' Reverses the wrap: 37 with a shift of 10 is below 32 + 10, so it becomes 37
                    ' - 10 - 32 + 255 = 250, the code that Encript started from.
                    If Asc(Car) < 32 + InicioCarga.PassString(Indice)(ContadorK) Then
                        Decript = Decript & Chr(Asc(Car) - InicioCarga.PassString(Indice)(ContadorK) - 32 + 255)
                    Else
                        Decript = Decript & Chr(Asc(Car) - InicioCarga.PassString(Indice)(ContadorK))
                    End If
                Case 1, 3, 5, 7, 9, 11 'Encriptar solo letras
                    If Asc(Car) - InicioCarga.PassString(Indice)(ContadorK) < 48 Then
                        Decript = Decript & Chr(Asc(Car) - InicioCarga.PassString(Indice)(ContadorK) - 65 + 90)
                    Else
                        If Asc(Car) - InicioCarga.PassString(Indice)(ContadorK) > 47 Then
                            Decript = Decript & Chr(Asc(Car) - InicioCarga.PassString(Indice)(ContadorK))
                        End If
                    End If
            End Select
            ContadorK = ContadorK + 1
            If ContadorK > 10 Then ContadorK = 1
        Next txts
    End Function

    ''' <summary>
    ''' Runs Encript and then writes each resulting character code as hexadecimal text. Any
    ''' exception makes the whole result "".
    ''' </summary>
    Public Function Encriptar(ByRef txt As String, ByVal Indice As Integer) As String
        Try
            Dim EncriptaNombre As String, EncriptaNombre2 As String, sHex As String, contador As Short
            EncriptaNombre = ""
            EncriptaNombre2 = Encript(txt, Indice)
            For contador = 1 To Len(EncriptaNombre2)
                sHex = Mid(EncriptaNombre2, contador, 1)
                ' Hex adds no padding, so code 65 gives "41" but any code below 16 gives a single
                ' digit.
                EncriptaNombre = EncriptaNombre & Hex(Asc(sHex))
            Next contador
            Encriptar = EncriptaNombre
        Catch ex As Exception
            Encriptar = ""
        End Try

    End Function

#Region "Utilizar A0001"

    ''' <summary>
    ''' Reads the input one character at a time, parses each as a single hexadecimal digit with
    ''' value 0–15, and appends the character with that code. Any exception makes the whole result
    ''' "".
    ''' </summary>
    Public Function DeEncriptar(ByRef txt As String, ByVal Indice As Integer) As String
        Try
            Dim sHex, cTemp As String, contador As Short
            DeEncriptar = ""
            cTemp = txt
            For contador = 1 To Len(cTemp)
                sHex = Mid(cTemp, contador, 1)
                ' "4" yields Chr(4). A character outside 0–9 and A–F, such as "G", makes
                ' Convert.ToInt32 throw, so the function returns "".
                DeEncriptar = DeEncriptar & Chr(Convert.ToInt32(sHex, 16))
            Next contador
            DeEncriptar = DeEncriptar
        Catch ex As Exception
            DeEncriptar = ""
        End Try
    End Function

#End Region


#End Region

End Module
