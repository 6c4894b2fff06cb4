' Handles the registration form: it shows an identifier built from the current date and the value
' Vsn returns for "C:\", lets the user email it, and checks a typed serial number. Registro and
' RegistroRandom decode the "Config" setting, append the drive value and compare the encoded
' result with NroSerie; on a match they save a "REG" setting. GenerarNroId uses fixed keys 0 and
' 1, while RegistrarRandom takes its keys from My.Settings.Valor0 and Valor1. Both generators
' store an encoded date through EscribeClave0002, disable BtnGenerar and delete "REG", so a copy
' must be registered again after each new identifier.
Option Strict Off
Option Explicit On


Imports System.Security.Cryptography
Imports System.Net.Dns
Imports System.Resources
Imports System.Net.NetworkInformation


Friend Class Registrar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caption tells whether this copy is registered, as Register checks it.
    ''' </summary>
    Private Sub Registrar_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        InicioCarga.Register()
        If InicioCarga.Registrado Then Label2.Text = "Programa REGISTRADO"
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Command3_Click_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SendMail.Click
        EnviarMail()
    End Sub

    Private Sub _Command42_19_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click

        System.Diagnostics.Process.Start("http://www.tienda-ventas.example")
    End Sub

    Private Sub Command1_Click_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnRegistro.Click
        Registro()
    End Sub

    Public Sub Registro()

        Dim KeyValue0 As String
        Dim KeyValue1 As String
        Dim Resultado As String

        ' The drive value is read here, before decoding, and appended only after both Decript
        ' steps, so the expected serial is Encriptar(decoded Config & drive value, 0).
        KeyValue0 = Vsn("C:\")

        KeyValue1 = Encriptador.Decript(GetSetting(MSDN, MSDN, "Config"), 0)

        Resultado = Encriptador.Decript(KeyValue1, 1)

        Resultado = Resultado & KeyValue0

        Resultado = Encriptador.Encriptar(Resultado, 0)

        ' The comparison is exact, so any extra space or different letter case in the typed serial
        ' fails.
        If NroSerie.Text = Resultado Then


            ' REG holds the drive value encoded with key 1 and then key 0, the reverse of the
            ' order used to decode Config.
            Call SaveSetting(InicioCarga.NOMBREPrograma, InicioCarga.Sigla, "REG", Encriptador.Encriptar(Encriptador.Encriptar(Vsn("C:\"), 1), 0))

            MsgBox("¡El Programa se ha registrado con éxito!")

        Else
            MsgBox("¡El número de serie no es válido!")

        End If


    End Sub

    Public Sub RegistroRandom()

        ' Keys come from LeeClave0 to LeeClave3 and are copied both to the user settings and to
        ' InicioCarga, so later reads in either place see the same values.
        My.Settings.Valor0 = Encriptador.LeeClave0(InicioCarga.Sigla)
        My.Settings.Valor1 = Encriptador.LeeClave1(InicioCarga.Sigla)
        My.Settings.Valor2 = Encriptador.LeeClave2(InicioCarga.Sigla)
        My.Settings.Valor3 = Encriptador.LeeClave3(InicioCarga.Sigla)

        InicioCarga.value0 = My.Settings.Valor0
        InicioCarga.value1 = My.Settings.Valor1
        InicioCarga.value2 = My.Settings.Valor2
        InicioCarga.value3 = My.Settings.Valor3

        Dim KeyValue0 As String
        Dim KeyValue1 As String
        Dim Resultado0 As String
        Dim Resultado1 As String
        Dim Resultado2 As String

        KeyValue0 = Encriptador.Decript(GetSetting(MSDN, MSDN, "Config"), InicioCarga.value0)

        KeyValue1 = Encriptador.Decript(KeyValue0, InicioCarga.value1)

        ' If decoding with the stored keys does not give a number, the fixed keys 0 and 1 are used
        ' instead, the same path Registro follows.
        If Not IsNumeric(KeyValue1) Then
            KeyValue0 = Encriptador.Decript(GetSetting(MSDN, MSDN, "Config"), 0)
            KeyValue1 = Encriptador.Decript(KeyValue0, 1)
        End If

        Resultado0 = Vsn("C:\")

        Resultado1 = KeyValue1 & Resultado0

        ' Only Resultado2, encoded with value0, is compared with the serial.
        Resultado2 = Encriptador.Encriptar(Resultado1, InicioCarga.value0)

        Resultado1 = KeyValue1 & Resultado0

        Resultado1 = Encriptador.Encriptar(Resultado1, InicioCarga.value1)

        If NroSerie.Text = Resultado2 Then


            ' As in Registro, the drive value is encoded twice, with value1 first and then value0.
            Call SaveSetting(InicioCarga.NOMBREPrograma, InicioCarga.Sigla, "REG", Encriptador.Encriptar(Encriptador.Encriptar(Vsn("C:\"), InicioCarga.value1), InicioCarga.value0))

            MsgBox("¡El Programa se ha registrado con éxito!")

        Else
            MsgBox("¡El número de serie no es válido!")

        End If


    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Salir.Click
        Me.Close()
    End Sub

    Public Sub EnviarMail()

        Try
            'Creamos las variables necesarias
            Dim smail As String
            Dim Sasunto As String
            Dim Smensaje As String
            Dim Sadjunto As String
            Dim Scadena As String


            smail = "mailto:registro@tienda-ventas.example"
            ' The subject carries NOMBRERegistro and the running assembly version, and the body
            ' carries the identifier shown on the form, so the reply can be matched to this
            ' machine.
            Sasunto = "Nuevo Cliente " & NOMBRERegistro & " Solicita Registro de " & _
            String.Format("PVentasNet Versión {0}", _
                        My.Application.Info.Version.ToString)
            Smensaje = "Mi número de identificación es: " & Identificador.Text
            Sadjunto = ""


            'Creeramos la cadena con los, indicados en la sintaxis
            Scadena = smail & "?subject=" & Sasunto & "&body=" & Smensaje & "&Attachment=" & Sadjunto

            'Ejecutaremos el correo.
            System.Diagnostics.Process.Start(Scadena)
        Catch ex As Exception
            ' Any failure, such as having no program registered for mailto links, is only reported
            ' to the user.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pagar.Click
        ' ShowDialog is modal, so this form waits until the payment dialog closes.
        PagoLicencia.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerar.Click
        GenerarNroId()
    End Sub

    Public Sub GenerarNroId()
        Dim HoyVac001 As String
        Dim Res0 As String
        Dim Res1 As String
        ' Produces six digits, month, two-digit year and day; Format gives a four-digit year, and
        ' Substring(2, 2) keeps its last two digits.
        HoyVac001 = Format(Now.Month(), "00").ToString & Format(Now.Year(), "00").ToString.Substring(2, 2) & Format(Now.Day, "00").ToString

        Res0 = Encriptador.Encript(HoyVac001, 1)
        Res1 = Encriptador.Encript(Vsn("C:\"), 1)

        ' The identifier is the date part followed by the drive part, both encoded with key 1.
        Identificador.Text = Res0 + Res1

        ' The encoded date is encoded again with key 0 before it is stored, so the stored value
        ' differs from the part shown to the user.
        Res0 = Encriptador.Encript(Res0, 0)

        Encriptador.EscribeClave0002(Res0)

        BtnGenerar.Enabled = False

        ' Generating a new identifier erases the stored REG value, so the program is unregistered
        ' until a new serial is entered. A copy never registered has none to erase.
        Try
            DeleteSetting(InicioCarga.NOMBREPrograma, InicioCarga.Sigla, "REG")
        Catch ex As Exception

        End Try

    End Sub

    Public Sub RegistrarRandom()
        Try
            Dim iSelect0 As Integer
            Dim iSelect1 As Integer
            Dim iSelect2 As Integer
            Dim iSelect03 As String
            Dim HoyVac001 As String
            Dim Res1 As String
            Dim ResEnc As String
            Dim Res0 As String
            Dim Wlw As String

            Dim Selector As Integer()

            'Genera un numero aleatorio
            Selector = New Integer() {0, 2, 4, 6, 8, 10}
            Randomize()
            ' Int(6 * Rnd()) gives 0 to 5, which picks an even number from 0 to 10; iSelect2
            ' becomes the odd number after it.
            iSelect0 = Int(6 * Rnd())
            iSelect1 = Selector(iSelect0)
            iSelect2 = iSelect1 + 1
            My.Settings.Save()
            'Guarda el numero aleatorio en Configuraciones de usuario
            Encriptador.EscribeClave0(My.Settings.Valor0, InicioCarga.Sigla)
            Encriptador.EscribeClave1(My.Settings.Valor1, InicioCarga.Sigla)

            ' From here the keys in use are Valor0 and Valor1 from the settings, which were just
            ' written through EscribeClave0 and EscribeClave1.
            iSelect1 = My.Settings.Valor0
            iSelect2 = My.Settings.Valor1

            InicioCarga.Selection(0)

            Wlw = Encriptador.Encript(0, 1)
            Res1 = Encriptador.Encript(iSelect1, 1)
            ResEnc = Res1

            HoyVac001 = Format(Now.Month(), "00").ToString & Format(Now.Year(), "00").ToString.Substring(2, 2) & Format(Now.Day, "00").ToString

            Res0 = Encriptador.Encript(HoyVac001, iSelect2)
            Res1 = Encriptador.Encript(Vsn("C:\"), iSelect2)

            ' The identifier joins four pieces: the date encoded with Valor1, Valor0 encoded with
            ' key 1, the drive value encoded with Valor1, and zero encoded with key 1.
            Identificador.Text = Res0 + ResEnc & Res1 & Wlw

            ' The date part is encoded again with Valor1 and then with Valor0, and that result is
            ' what EscribeClave0002 stores.
            Res0 = Encriptador.Encript(Res0, iSelect2)
            iSelect03 = Encriptador.Encript(Res0, iSelect1)

            'Reescribe los valores de Clave0 y Clave1
            Encriptador.EscribeClave0(iSelect1, InicioCarga.Sigla)
            Encriptador.EscribeClave1(iSelect2, InicioCarga.Sigla)
            Encriptador.EscribeClave0002(iSelect03)

            'Esto es porque el botón se puede presionar sólo una vez,
            'para que no se den dudas acerca de cual es el número de registro
            BtnGenerar.Enabled = False
            'Borra el valor de registro anterior
            Try
                DeleteSetting(InicioCarga.NOMBREPrograma, InicioCarga.Sigla, "REG")
            Catch ex As Exception

            End Try
        Catch ex As Exception
            ' An exception anywhere above skips the rest, so BtnGenerar stays enabled and REG is
            ' kept, while any keys already written stay written.
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
