Imports System.IO
Imports PVentasNet
Imports PVentasNet.My

''' <summary>The settings: shop, regional, logo, scales, printer type; and the fiscal printer's commands.</summary>
Public Class ConfiguracionTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes each test class instance after its test, so Pantalla.Cerrar runs once after
    ''' every test here, whether the test passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Pantalla.Cerrar()
    End Sub

    ''' <summary>
    ''' MySettings.Default is a single shared instance, so a value one test writes is still there
    ''' for the next test; that is why several tests put values back in a Finally block.
    ''' </summary>
    Private Shared ReadOnly Property Ajustes As MySettings
        Get
            Return MySettings.Default
        End Get
    End Property

    ''' <summary>Lines the fiscal printer stand-in logged in the data folder, without their time.</summary>
    Private Shared Function Fiscal(ByVal Carpeta As String) As List(Of String)
        ' The log is read from the data folder that Pantalla.Arrancar returned for this test.
        Dim Archivo = Path.Combine(Carpeta, "ImpresoraFiscal.log")
        ' A run that logged no command leaves no file; the method then gives an empty list instead
        ' of failing.
        If Not File.Exists(Archivo) Then Return New List(Of String)
        ' Each line keeps what follows its first tab, so "time<TAB>rest" becomes "rest"; a line
        ' with no tab gives IndexOf = -1, and Substring(0) keeps the whole line.
        Return File.ReadAllLines(Archivo).Select(Function(l) l.Substring(l.IndexOf(vbTab) + 1)).ToList()
    End Function

    <Fact>
    Public Sub ComercioSeCargaYSeModifica()
        ' Arrancar returns the data folder that the Leer queries below read from.
        Dim Carpeta = Pantalla.Arrancar()
        ' A new shop is saved; Modificar edits it again and a letter in the tax condition is dropped.
        Pantalla.Contestar(Of ConfigComercio)(Sub(f)
                                                  f.RazonSocialTextBox.Text = "Almacen Sol"
                                                  f.DireccionTextBox.Text = "Mitre 10"
                                                  f.LocalidadTextBox.Text = "Rosario"
                                                  f.ProvinciaTextBox.Text = "Santa Fe"
                                                  f.CondIVATextBox.Text = "1"
                                                  f.NroDeCUITTextBox.Text = "20-12345678-9"
                                                  ' cmdUpdate stores the new shop before cmdModif
                                                  ' reopens it for editing, so the later edits change
                                                  ' the saved row.
                                                  f.cmdUpdate.PerformClick()
                                                  f.cmdModif.PerformClick()
                                                  f.CondIVATextBox.Text = "4x"
                                                  f.TelefonoTextBox.Text = "4112233"
                                                  ' The asserts below expect the edits made after
                                                  ' Modificar, the telephone and the tax condition, to
                                                  ' be kept when the form is left with Salir.
                                                  f.Salir.PerformClick()
                                              End Sub)
        Menu(Function(p) p.ConfiguraciónComercioToolStripMenuItem)
        ' Exactly one row, so saving and then modifying must update the first record, not add a
        ' second.
        Assert.Equal(1L, Leer(Carpeta, "SELECT count(*) FROM ConfigComercio"))
        Assert.Equal("Almacen Sol", Leer(Carpeta, "SELECT RazonSocial FROM ConfigComercio"))
        ' Leer gives integer columns back as Long; the "4x" typed above ends up as the number 4.
        Assert.Equal(4L, Leer(Carpeta, "SELECT CondIVA FROM ConfigComercio"))
        Assert.Equal("4112233", Leer(Carpeta, "SELECT Telefono FROM ConfigComercio"))
        ' The digits of local codes were never typed, yet the saved shop carries "24", compared as
        ' text.
        Assert.Equal("24", Leer(Carpeta, "SELECT DigitosInicioCodLocal FROM ConfigComercio"))
        ' Opened again it shows the shop and its tax condition.
        Dim Cargado As String = ""
        Pantalla.Contestar(Of ConfigComercio)(Sub(f)
                                                  ' Label5 is compared at the end against the
                                                  ' IVAVendedor description for code 4, so the test
                                                  ' does not depend on that text.
                                                  Cargado = f.RazonSocialTextBox.Text & "|" & f.CondIVATextBox.Text & "|" & f.Label5.Text
                                                  f.Close()
                                              End Sub)
        Menu(Function(p) p.ConfiguraciónComercioToolStripMenuItem)
        Assert.Equal("Almacen Sol|4|" & Leer(Carpeta, "SELECT Descripcion FROM IVAVendedor WHERE Codigo=4"), Cargado)
    End Sub

    <Fact>
    Public Sub ComercioCanceladoMuestraLoGuardado()
        Dim Carpeta = Pantalla.Arrancar()
        ' The row is written straight to the database, so the form opens with a saved shop to
        ' edit.
        Ejecutar(Carpeta, "INSERT INTO ConfigComercio (RazonSocial, Telefono, CondIVA) VALUES ('Almacen Sol', '4112233', 1)")
        ' The shop opens for editing; two fields are changed and then cancelled (the form keeps its
        ' button bar hidden, so Cancelar's click is raised directly).
        Dim Mostrado As String = ""
        Pantalla.Contestar(Of ConfigComercio)(Sub(f)
                                                  f.RazonSocialTextBox.Text = "Almacen Luna"
                                                  f.TelefonoTextBox.Text = "999"
                                                  ' Button.PerformClick raises Click only when the
                                                  ' button can be selected, and a hidden button
                                                  ' cannot, so the protected Control.OnClick is
                                                  ' invoked through reflection.
                                                  GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.cmdRefresh, {EventArgs.Empty})
                                                  Mostrado = f.RazonSocialTextBox.Text & "|" & f.TelefonoTextBox.Text
                                                  f.Close()
                                              End Sub)
        Menu(Function(p) p.ConfiguraciónComercioToolStripMenuItem)
        ' After the cancel, the text boxes show the stored values again, not the typed ones.
        Assert.Equal("Almacen Sol|4112233", Mostrado)
        ' The cancelled edit never reaches the table.
        Assert.Equal("Almacen Sol", Leer(Carpeta, "SELECT RazonSocial FROM ConfigComercio"))
    End Sub

    <Fact>
    Public Sub RegionalYGeneralGuardaDenominacionesYOpcionesDeLaCaja()
        Dim Carpeta = Pantalla.Arrancar()
        Try
            Pantalla.Contestar(Of ConfiguracionRegionalyGeneral)(Sub(f)
                                                                     ' With RadioButton2 checked, the assert below
                                                                     ' expects the tax name setting to become "IGV".
                                                                     f.RadioButton2.Checked = True
                                                                     f.IdentTribut.Text = "RUC"
                                                                     f.RadioButton4.Checked = True
                                                                     f.ActualizarStock.Checked = True
                                                                     f.ActualizarCostosyPrecios.Checked = True
                                                                     ' Closing stores both the settings and the till-1
                                                                     ' row of ConfiguracionCaja checked below.
                                                                     f.cmdClose.PerformClick()
                                                                 End Sub)
            Menu(Function(p) p.ConfiguracionRegional)
            Assert.Equal("IGV", Ajustes.IVA)
            Assert.Equal("RUC", Ajustes.IT)
            ' The column is passed through CBool because Leer may give it back as a number.
            Assert.True(CBool(Leer(Carpeta, "SELECT ActualizarStock FROM ConfiguracionCaja WHERE NroCaja=1")))
            Assert.True(CBool(Leer(Carpeta, "SELECT ActualizarPrecios FROM ConfiguracionCaja WHERE NroCaja=1")))
            ' The in-memory InicioCarga value must follow too, not only the database row.
            Assert.True(CBool(InicioCarga.ActualizaStock))
            ' The shop's data now name the tax and the tax number so.
            Dim Etiquetas As String = ""
            Pantalla.Contestar(Of ConfigComercio)(Sub(f)
                                                      Etiquetas = f.CondIVALabel.Text & " " & f.NroDeCUITLabel.Text
                                                      f.Close()
                                                  End Sub)
            Menu(Function(p) p.ConfiguraciónComercioToolStripMenuItem)
            ' The labels are built from the settings: "Cond. " plus IGV plus ":", and "Nro De "
            ' plus RUC plus ":".
            Assert.Equal("Cond. IGV: Nro De RUC:", Etiquetas)
        Finally
            ' The settings are saved back to IVA and CUIT even when an assert failed, since the
            ' next test reads the same persisted settings.
            Ajustes.IVA = "IVA"
            Ajustes.IT = "CUIT"
            Ajustes.Save()
        End Try
    End Sub

    <Fact>
    Public Sub LogoSeGuardaYVuelveAlArrancar()
        Pantalla.Arrancar()
        ' A blank 60×30 PNG in the temp folder is enough for the form to load an image.
        Dim Imagen = Path.Combine(Path.GetTempPath(), "pventasnet-logo.png")
        Using b As New System.Drawing.Bitmap(60, 30)
            b.Save(Imagen, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim ConImagen As Boolean
        Try
            ' An image is loaded and "Usar Imagen" chosen (Cargar Imagen runs after this answer, so its file
            ' dialog gets answered).
            HerramientasTests.ContestarArchivo(Imagen)
            Pantalla.Contestar(Of ConfiguracionLogo)(Sub(f)
                                                         f.Logo.Text = "Almacén Sol"
                                                         f.MarcadeAgua.Checked = True
                                                         f.RadioButton2.Checked = True
                                                         ' BeginInvoke queues Button2 and cmdClose to run
                                                         ' after this answer returns, with the form already
                                                         ' shown.
                                                         f.BeginInvoke(New MethodInvoker(Sub()
                                                                                             f.Button2.PerformClick()
                                                                                             f.cmdClose.PerformClick()
                                                                                         End Sub))
                                                     End Sub)
            Menu(Function(p) p.ConfigLogo)
            ' The logo text is also stored with SaveSetting under PVentasNet/PV/Logo, apart from
            ' MySettings.
            Assert.Equal("Almacén Sol", GetSetting("PVentasNet", "PV", "Logo"))
            ' The next start reads the logo back.
            Ajustes.Logo = ""
            Ajustes.SeleccionLogo = False
            Pantalla.Arrancar(reinicio:=True)
            ' A new process builds the form anew.
            Pantalla.EnUi(Sub() MyProject.Forms.ConfiguracionLogo = Nothing)
            Assert.Equal("Almacén Sol", Ajustes.Logo)
            Assert.True(Ajustes.MarcadeAgua)
        Finally
            ' Opened again it shows the image with "Usar Imagen"; then all is cleared.
            Pantalla.Contestar(Of ConfiguracionLogo)(Sub(f)
                                                         ' The state is captured before it is cleared, and
                                                         ' the assert waits until after End Try, so the
                                                         ' clean-up runs even when an earlier assert fails.
                                                         ConImagen = f.RadioButton2.Checked AndAlso f.ImagenPic.Image IsNot Nothing AndAlso Ajustes.SeleccionLogo
                                                         f.MarcadeAgua.Checked = False
                                                         f.Button3.PerformClick()
                                                         f.Button4.PerformClick()
                                                         f.RadioButton1.Checked = True
                                                         f.cmdClose.PerformClick()
                                                     End Sub)
            Menu(Function(p) p.ConfigLogo)
        End Try
        Assert.True(ConImagen)
        ' After the clean-up, the stored logo text is empty again.
        Assert.Equal("", GetSetting("PVentasNet", "PV", "Logo"))
    End Sub

    <Fact>
    Public Sub FuenteYColoresCanceladosDejanElLogoComoEstaba()
        Pantalla.Arrancar()
        ' Known values are set first, so the assert can tell that the cancelled dialogs changed
        ' nothing.
        Pantalla.EnUi(Sub()
                          Ajustes.FuenteLogo = New System.Drawing.Font("Liberation Serif", 16, System.Drawing.FontStyle.Bold)
                          Ajustes.ColorLogoFore = System.Drawing.Color.Red
                          Ajustes.ColorLogoBack = System.Drawing.Color.Yellow
                      End Sub)
        ' Fuente and Colores, with the font dialog and both colour dialogs cancelled.
        Pantalla.Contestar(Of ConfiguracionLogo)(Sub(f) f.BeginInvoke(New MethodInvoker(Sub()
                                                                                               f.Button1.PerformClick()
                                                                                               f.Button5.PerformClick()
                                                                                               f.cmdClose.PerformClick()
                                                                                           End Sub)))
        ' Three answers, one for the font dialog and one for each colour dialog.
        For i = 1 To 3
            Pantalla.Contestar(Function(d As Form)
                                   ' Returning False leaves any form that is not a DialogForm for
                                   ' other answers to take.
                                   If d.GetType().Name <> "DialogForm" Then Return False
                                   d.DialogResult = DialogResult.Cancel
                                   Return True
                               End Function)
        Next
        Menu(Function(p) p.ConfigLogo)
        ' Color.Name gives "Red" and "Yellow" for the named colours, so the expected line is "16
        ' Bold Red Yellow".
        Assert.Equal("16 Bold Red Yellow", Ajustes.FuenteLogo.Size & " " & Ajustes.FuenteLogo.Style.ToString() & " " & Ajustes.ColorLogoFore.Name & " " & Ajustes.ColorLogoBack.Name)
    End Sub

    <Fact>
    Public Sub PreformaGuardaPrecioYSubTotalCadaUnoConSuEstado()
        Pantalla.Arrancar()
        ' BotonPreforma opens ConfiguracionPreforma, which the next answer handles before cmdClose
        ' runs.
        Pantalla.Contestar(Of ConfiguracionImpresora)(Sub(f) f.BeginInvoke(New MethodInvoker(Sub()
                                                                                                   f.BotonPreforma.PerformClick()
                                                                                                   f.cmdClose.PerformClick()
                                                                                               End Sub)))
        Pantalla.Contestar(Of ConfiguracionPreforma)(Sub(f)
                                                         f.Precio.Checked = False
                                                         f.SubTotal.Checked = True
                                                         f.cmdClose.PerformClick()
                                                     End Sub)
        Menu(Function(p) p.MenuConfiguraciónImpresoras)
        ' Precio and SubTotal are given opposite values, so a swap between the two settings would
        ' fail here.
        Assert.Equal({False, True}, {Ajustes.Precio, Ajustes.SubTotal})
    End Sub

    <Fact>
    Public Sub BalanzaPorRedYDigitosDeCodigosLocales()
        Dim Carpeta = Pantalla.Arrancar()
        Try
            Menu(Function(p) p.MenuBalanzas)
            ' Abierta returns the Balanzas form that the menu click opened.
            Dim f = Abierta(Of ConfiguraciónBalanzas)()
            Pantalla.EnUi(Sub()
                              ' The default of 24 digits is checked before it is changed to 20.
                              Assert.Equal("24", f.DigitosInicioCodLocalTextBox.Text)
                              f.UsarBalanza.Checked = True
                              f.PorRed.Checked = True
                              f.IP1.Value = 127 : f.IP2.Value = 0 : f.IP3.Value = 0 : f.IP4.Value = 1
                              f.PuertoIP.Value = 4001
                              f.DigitosInicioCodLocalTextBox.Text = "20"
                              ' Button2 stores the scale settings and the digits checked below.
                              f.Button2.PerformClick()
                          End Sub)
            Assert.True(Ajustes.UsarBalanza)
            Assert.True(Ajustes.BalanzaPuertoRED)
            Assert.Equal("127.0.0.1:4001", Ajustes.IP1 & "." & Ajustes.IP2 & "." & Ajustes.IP3 & "." & Ajustes.IP4 & ":" & Ajustes.PuertoIP)
            ' The digits of local codes go to the ConfigComercio table, not to MySettings.
            Assert.Equal("20", Leer(Carpeta, "SELECT DigitosInicioCodLocal FROM ConfigComercio"))
        Finally
            ' The scale is switched off again and saved, since the settings persist across tests.
            Ajustes.UsarBalanza = False
            Ajustes.BalanzaPuertoRED = False
            Ajustes.Save()
        End Try
    End Sub

    <Fact>
    Public Sub BalanzasAbreConUnComercioSinDigitosDeCodigosLocales()
        Dim Carpeta = Pantalla.Arrancar()
        ' A shop saved without the digits of local codes (a Null there) shows the default ones.
        Ejecutar(Carpeta, "INSERT INTO ConfigComercio (RazonSocial) VALUES ('Almacen Sol')")
        Menu(Function(p) p.MenuBalanzas)
        Dim f = Abierta(Of ConfiguraciónBalanzas)()
        ' A Null DigitosInicioCodLocal still shows the default "24".
        Assert.Equal("24", Pantalla.EnUi(Function() f.DigitosInicioCodLocalTextBox.Text))
    End Sub

    <Fact>
    Public Sub ComandosFiscalesDeLaImpresoraConfigurada()
        Dim Carpeta = Pantalla.Arrancar()
        ' An Epson on COM2 at 9600 for this till.
        Menu(Function(p) p.ConfiguraciónImpresoraFiscalToolStripMenuItem)
        Dim c = Abierta(Of ConfigTipoImpresora)()
        Pantalla.EnUi(Sub()
                          ' The following lines pick the printer type and the combo indexes for
                          ' till 1.
                          c.RadioButton1.Checked = True
                          c.ComboBox1.SelectedIndex = 1
                          c.ComboBox4.SelectedIndex = 2
                          c.ComboBox5.SelectedIndex = 9
                          c.Button2.PerformClick()
                      End Sub)
        ' The columns keep the selected indexes (1, 2, 9), not a port name or a speed value.
        Assert.Equal(1L, Leer(Carpeta, "SELECT Impresora FROM ConfiguracionCaja WHERE NroCaja=1"))
        Assert.Equal(2L, Leer(Carpeta, "SELECT Puerto FROM ConfiguracionCaja WHERE NroCaja=1"))
        Assert.Equal(9L, Leer(Carpeta, "SELECT Velocidad FROM ConfiguracionCaja WHERE NroCaja=1"))
        Menu(Function(p) p.ComandosEpsonYHasar)
        Dim f = Abierta(Of FrmComandosFiscales)()
        ' Closings X and Z, and audits by Z numbers and by dates.
        Pantalla.EnUi(Sub()
                          f.CierreXToolStripMenuItem.PerformClick()
                          f.CierreZToolStripMenuItem.PerformClick()
                      End Sub)
        ' The NumeroZ answer is registered before the click at the next step that opens it, so it
        ' produces the audit by Z numbers 1 to 12.
        Pantalla.Contestar(Of NumeroZ)(Sub(z)
                                           z.MaskedTextBox1.Text = "1"
                                           z.MaskedTextBox2.Text = "12"
                                           z.Button1.PerformClick()
                                       End Sub)
        Pantalla.EnUi(Sub() f.ReporteDetalladoToolStripMenuItem1.PerformClick())
        ' The Fechas answer is for the ReporteTotalGeneral click; the two calendar days reach the
        ' log as six digits, year then month then day.
        Pantalla.Contestar(Of Fechas)(Sub(d)
                                          d.MonthCalendar1.SetDate(#3/1/2024#)
                                          d.MonthCalendar2.SetDate(#3/31/2024#)
                                          d.Button1.PerformClick()
                                      End Sub)
        Pantalla.EnUi(Sub() f.ReporteTotalGeneralToolStripMenuItem.PerformClick())
        ' An audit left without accepting sends nothing.
        Pantalla.Contestar(Of NumeroZ)(Sub(z) z.Button2.PerformClick())
        Pantalla.EnUi(Sub() f.ReporteTotalGeneralToolStripMenuItem1.PerformClick())
        ' The Hasar menu talks to its own printer.
        Pantalla.EnUi(Sub() f.ReporteZToolStripMenuItem1.PerformClick())
        Dim Log = Fiscal(Carpeta)
        ' Hasar lines are dropped, and each Epson line loses one more leading field, leaving the
        ' command and its arguments.
        Dim Epson = Log.Where(Function(l) Not l.Contains("HASAR")).Select(Function(l) l.Substring(l.IndexOf(vbTab) + 1)).ToList()
        ' Only CloseJournal and Audit lines are compared, in order; the cancelled audit adds none,
        ' so there are exactly four.
        Assert.Equal({"CloseJournal" & vbTab & "X" & vbTab & "P", "CloseJournal" & vbTab & "Z" & vbTab & "P",
                      "Audit" & vbTab & "Z" & vbTab & "D" & vbTab & "1" & vbTab & "12", "Audit" & vbTab & "F" & vbTab & "T" & vbTab & "240301" & vbTab & "240331"},
                     Epson.Where(Function(l) l.StartsWith("CloseJournal") OrElse l.StartsWith("Audit")).ToArray())
        ' The Hasar command is looked for in the full log, with its leading field kept.
        Assert.Contains(Log, Function(l) l.Contains("ReporteZ"))
    End Sub

End Class
