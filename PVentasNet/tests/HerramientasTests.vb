Imports System.IO
Imports Mono.Data.Sqlite
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' The Herramientas, Ayuda and Ventanas menus: database folder, administrator password and seller
''' login, till number, back-up and restore, the automatic back-up on exit, exports and imports,
''' the article image browser with ItemSel and Zoom, the licence and help windows.
''' </summary>
Public Class HerramientasTests
    Implements IDisposable

    ''' <summary>
    ''' Folder of the fresh databases that Arrancar creates for each test; Ejecutar and Valor find
    ''' Ventas.mdb in it. Every test calls Arrancar before either helper, so the folder is never
    ''' unset when they use it.
    ''' </summary>
    Private Carpeta As String

    ' Mono's Process.Start(link) first runs the link itself as a program looked up on PATH (only
    ' then the desktop's opener, which does not start here): a logging script at that place on PATH
    ' stands in for the browser or mail client, so a test sees the link that was opened.
    Private Shared ReadOnly Enlaces As String = Path.Combine(Path.GetTempPath(), "pventasnet-enlaces-" & Process.GetCurrentProcess().Id)

    ''' <summary>
    ''' Runs once per process, before any test uses the class. It puts the log folder in front of
    ''' PATH, so a program looked up by name finds a logging script written by Navegador before any
    ''' real program of that name. The separator is ':' because PATH is read the Unix way here.
    ''' </summary>
    Shared Sub New()
        Directory.CreateDirectory(Enlaces)
        Environment.SetEnvironmentVariable("PATH", Enlaces & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ''' <summary>
    ''' Writes an executable shell script at Enlaces/Enlace that appends "$0 $*" to abiertos.log. A
    ''' link that holds slashes becomes nested folders, so the parent folder is created first.
    ''' Example: Navegador("xcalc") writes Enlaces/xcalc; running it with no arguments logs
    ''' "&lt;Enlaces&gt;/xcalc " with a trailing space, which is what Abierto looks for.
    ''' </summary>
    Private Sub Navegador(Enlace As String)
        Dim Programa = Enlaces & "/" & Enlace
        Directory.CreateDirectory(Path.GetDirectoryName(Programa))
        File.WriteAllText(Programa, "#!/bin/sh" & vbLf & "echo ""$0 $*"" >> '" & Enlaces & "/abiertos.log'" & vbLf)
        ' File.WriteAllText leaves the file without the execute bit, so chmod +x is run directly,
        ' not through the shell. The wait makes sure the script can run before the test clicks the
        ' item that launches it.
        Process.Start(New ProcessStartInfo("chmod", "+x '" & Programa & "'") With {.UseShellExecute = False}).WaitForExit()
    End Sub

    ''' <summary>
    ''' Waits until abiertos.log has a line equal to the script's full path plus one space. The
    ''' check compares whole lines, not substrings, so it matches only when the link was run with no
    ''' extra arguments. The file is tested for existence first because nothing is logged until the
    ''' first launch.
    ''' </summary>
    Private Sub Abierto(Enlace As String)
        Dim Registro = Path.Combine(Enlaces, "abiertos.log")
        Pantalla.Esperar(Function() File.Exists(Registro) AndAlso File.ReadAllLines(Registro).Contains(Enlaces & "/" & Enlace & " "))
    End Sub

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so this cleanup runs
    ''' after every test, whether it passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Pantalla.Cerrar()
        ' A real restart starts with these as declared; a seller session would stop the next start.
        InicioCarga.ModoAdministrador = True
        InicioCarga.Fin = False
    End Sub

    ' Starts the program on fresh databases and default settings as Pantalla.Arrancar does, and
    ' closes the start-up splash at once instead of after its two seconds.
    Private Function Arrancar() As String
        ' The windows of any earlier run are closed before the settings and databases they use are
        ' replaced.
        Pantalla.Cerrar()
        ' Mensajes collects the texts of shown message boxes. Clearing it here means that Mensaje
        ' and Assert.Contains see only this test's messages.
        Pantalla.Mensajes.Clear()
        ' The settings are reset on the UI thread, the thread the program's forms read them from.
        Pantalla.EnUi(Sub() Global.PVentasNet.My.MySettings.Default.Reset())
        Try
            ' Removes the stored PVentasNet settings (the tests read DIR, CAJA and REG under
            ' section PV). DeleteSetting raises ArgumentException when there is nothing to delete,
            ' as on a first run, and that case is ignored.
            DeleteSetting("PVentasNet")
        Catch ex As ArgumentException
        End Try
        ' Carpeta must be set before the restart, because the program starts on it and every later
        ' Ejecutar or Valor call uses it.
        Carpeta = Pantalla.BasesNuevas()
        ' Arrancar returns the folder as well, although the tests read it from Carpeta.
        Reiniciar()
        Return Carpeta
    End Function

    ' Starts the program again on the same folder and settings, as after its restart prompt.
    Private Sub Reiniciar()
        ' Disposing the open main window makes the next MyProject.Forms.Principal access build a
        ' new default instance, so the start-up code runs again. The check keeps the first start
        ' from creating a form only to dispose it.
        Pantalla.EnUi(Sub() If Application.OpenForms.OfType(Of Principal)().Any() Then MyProject.Forms.Principal.Dispose())
        ' The answer is queued before Show, so the splash that start-up opens is closed as soon as
        ' it appears.
        Pantalla.Contestar(Of frmSplash)(Sub(s) s.Close())
        ' Show runs the main window's start-up (splash, login if a password is set) on the UI
        ' thread.
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.Show())
    End Sub

    ''' <summary>
    ''' Runs SQL on Ventas.mdb in the current folder through TablasDePrueba.
    ''' </summary>
    Private Sub Ejecutar(SQL As String)
        TablasDePrueba.Ejecutar(Carpeta, SQL)
    End Sub

    ' An article with its rubro, marca, envase, unidad and sección (code 1 each).
    Private Sub Articulo(Codigo As String, Descripcion As String, Stock As Double, StockNuevo As Double, Fecha As Date, Optional Unidad As Integer = 1, Optional Proveedor As Integer = 0)
        ' INSERT OR IGNORE lets Articulo be called many times in one test without duplicating the
        ' lookup rows. The article row itself is a plain INSERT, so each code is inserted once.
        ' Unit 0 is 'u' and unit 1 is 'ml'; with CantidadXUnidad '500' an article reads "500 ml",
        ' as the print test expects. Values are pasted into the SQL as text, so descriptions carry
        ' no apostrophes and the tests pass whole-number stocks. The date is written as yyyy-MM-dd
        ' HH:mm:ss.
        Ejecutar("INSERT OR IGNORE INTO Secciones VALUES (1, 'Almacén', NULL); INSERT OR IGNORE INTO Rubros VALUES (1, 'Bebidas', NULL); " &
                 "INSERT OR IGNORE INTO Marcas VALUES (1, 'Sol', NULL); INSERT OR IGNORE INTO Envases VALUES (1, 'Botella', NULL); " &
                 "INSERT OR IGNORE INTO Unidades VALUES (0, 'u', NULL); INSERT OR IGNORE INTO Unidades VALUES (1, 'ml', NULL); " &
                 "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, CantidadXUnidad, Stock, PrecioFactura, CodProveedor, [Stock Nuevo], [Fecha Stock Nuevo]) " &
                 "VALUES ('" & Codigo & "', 1, 1, 1, '" & Descripcion & "', " & Unidad & ", 1, '500', " & Stock & ", 100, " & Proveedor & ", " & StockNuevo & ", '" & Format(Fecha, "yyyy-MM-dd HH:mm:ss") & "')")
    End Sub

    ' A workbook whose sheet ARTICULOS holds Filas (the first row names the columns); numbers stay numbers.
    Private Function Libro(Archivo As String, ParamArray Filas As Object()()) As String
        ' Builds a minimal .xlsx by hand: one worksheet in SpreadsheetML, then the package parts
        ' that point at it, zipped.
        Dim Hoja As New Text.StringBuilder("<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>")
        For f = 0 To Filas.Length - 1
            ' Row numbers in the sheet start at 1, so array row f becomes row f + 1.
            Hoja.Append("<row r=""" & (f + 1) & """>")
            For c = 0 To Filas(f).Length - 1
                ' The column letter is 'A' plus the column index, so this covers up to 26 columns.
                ' Example: row 0, column 2 gives reference "C1".
                Dim Ref = ChrW(65 + c) & (f + 1)
                ' Strings are written as inline strings (t="inlineStr"), so no shared-strings part
                ' is needed. The text is written as it is, so the tests use cell text without XML
                ' markup characters.
                If TypeOf Filas(f)(c) Is String Then
                    Hoja.Append("<c r=""" & Ref & """ t=""inlineStr""><is><t>" & Filas(f)(c) & "</t></is></c>")
                Else
                    ' Numbers are written with the invariant culture, so 10.5 is stored as "10.5"
                    ' and is read back as a number, never as "10,5".
                    Hoja.Append("<c r=""" & Ref & """><v>" & Convert.ToString(Filas(f)(c), Globalization.CultureInfo.InvariantCulture) & "</v></c>")
                End If
            Next
            Hoja.Append("</row>")
        Next
        Hoja.Append("</sheetData></worksheet>")
        ' Common prefix of the relationship types. Trimmed of its final slash, it is also the
        ' namespace of the r: prefix in workbook.xml.
        Const Rel = "http://schemas.openxmlformats.org/officeDocument/2006/relationships/"
        ' The five parts of the package: content types, the root relationship to the workbook, the
        ' workbook naming its only sheet ARTICULOS, the workbook's relationship to sheet1, and the
        ' sheet itself.
        Dim Partes As New Dictionary(Of String, String) From {
            {"[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>"},
            {"_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""" & Rel & "officeDocument"" Target=""xl/workbook.xml""/></Relationships>"},
            {"xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""" & Rel.TrimEnd("/"c) & """><sheets><sheet name=""ARTICULOS"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>"},
            {"xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""" & Rel & "worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>"},
            {"xl/worksheets/sheet1.xml", Hoja.ToString()}}
        ' ZipArchive (System.IO.Compression), late bound: the test project does not reference it.
        Dim Tipo = Reflection.Assembly.Load("System.IO.Compression, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089").GetType("System.IO.Compression.ZipArchive")
        Using Flujo = File.Create(Archivo)
            ' ZipArchiveMode 1 is Create. The archive writes straight into the file stream opened
            ' above.
            Dim Zip As Object = Activator.CreateInstance(Tipo, Flujo, [Enum].ToObject(Tipo.Assembly.GetType("System.IO.Compression.ZipArchiveMode"), 1))
            For Each Parte In Partes
                ' Each entry's stream is closed when its StreamWriter is disposed, before the next
                ' entry is created. In Create mode ZipArchive allows only one open entry at a
                ' time.
                Using Escritor As New StreamWriter(CType(Zip.CreateEntry(Parte.Key).Open(), Stream))
                    Escritor.Write(Parte.Value)
                End Using
            Next
            ' Disposing the archive writes the zip's central directory. It must happen while Flujo
            ' is still open, that is, before the Using block closes the file.
            Zip.Dispose()
        End Using
        Return Archivo
    End Function

    ''' <summary>
    ''' Returns the first column of the first row, from Ventas.mdb or from Archivo when one is
    ''' given. SQLite returns whole numbers as Int64 and REAL columns as Double, which is why the
    ''' tests compare with values such as 7L and 9.0. A NULL column comes back as DBNull.Value.
    ''' </summary>
    Private Function Valor(SQL As String, Optional Archivo As String = Nothing) As Object
        Using Conexion As New SqliteConnection("Data Source=" & If(Archivo, Path.Combine(Carpeta, "Ventas.mdb"))), cmd As New SqliteCommand(SQL, Conexion)
            Conexion.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' Clicks a menu item of the main window from its message loop, as the user does; the dialog
    ' it opens is then driven by the test.
    Private Sub Elegir(item As Func(Of Principal, ToolStripMenuItem))
        ' The menu item is looked up on the UI thread, and its click is posted with BeginInvoke
        ' instead of run at once. A click that opens a modal dialog would otherwise block EnUi
        ' until the dialog closed, and the test could never drive it.
        Pantalla.EnUi(Sub()
                          Dim m = item(MyProject.Forms.Principal)
                          MyProject.Forms.Principal.BeginInvoke(New MethodInvoker(AddressOf m.PerformClick))
                      End Sub)
    End Sub

    Private Sub Pulsar(b As Button)
        ' Posted for the same reason as in Elegir: a button that opens a modal dialog or message
        ' box must not block the test thread.
        Pantalla.EnUi(Sub() b.BeginInvoke(New MethodInvoker(AddressOf b.PerformClick)))
    End Sub

    ' Raises a control's event as the user's click or key does.
    Private Shared Sub Evento(c As Control, Metodo As String, Args As EventArgs)
        ' OnClick, OnKeyDown and the like are protected, so they are found by reflection on the
        ' control's own type and invoked with the given arguments.
        c.GetType().GetMethod(Metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {Args})
    End Sub

    Private Shared Sub Tecla(c As Control, k As Keys)
        ' Every key gets KeyDown. Enter also gets the KeyPress with character 13 that a real Enter
        ' produces, because some handlers react to one event and some to the other.
        Evento(c, "OnKeyDown", New KeyEventArgs(k))
        If k = Keys.Enter Then Evento(c, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ' Answers the next file dialog with Ruta, as the user types it and clicks Open.
    Friend Shared Sub ContestarArchivo(Ruta As String)
        ' The handler returns False for any other window, so this answer waits for the next Mono
        ' file dialog, whose form type is named DialogForm. The owner field of that form is the
        ' FileDialog, and the name box and the Open/Save button are private fields of the dialog.
        Pantalla.Contestar(Function(f)
                               Dim Campo = Function(o As Object, Nombre As String)
                                               Dim t = o.GetType()
                                               ' The private fields may be declared on a base
                                               ' class, so the search climbs BaseType until the
                                               ' field is found.
                                               Do Until t.GetField(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) IsNot Nothing
                                                   t = t.BaseType
                                               Loop
                                               Return t.GetField(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(o)
                                           End Function
                               If f.GetType().Name <> "DialogForm" OrElse TypeOf Campo(f, "owner") IsNot FileDialog Then Return False
                               Dim Dialogo = Campo(f, "owner")
                               DirectCast(Campo(Dialogo, "fileNameComboBox"), ComboBox).Text = Ruta
                               ' Clicking the dialog's own button makes the dialog take the typed
                               ' path as the user's choice and close.
                               DirectCast(Campo(Dialogo, "openSaveButton"), Button).PerformClick()
                               Return True
                           End Function)
    End Sub

    Private Function Abierta(Of T As Form)() As T
        ' Waits for a visible instance, then takes it on the UI thread. Hidden instances of the
        ' same type, such as a form kept after closing, are skipped.
        Pantalla.Esperar(Function() Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible))
        Return Pantalla.EnUi(Function() Application.OpenForms.OfType(Of T)().First(Function(f) f.Visible))
    End Function

    Private Sub Cerrada(f As Form)
        ' A form counts as closed whether its code disposed it or only hid it.
        Pantalla.Esperar(Function() f.IsDisposed OrElse Not f.Visible)
    End Sub

    Private Sub Mensaje(texto As String)
        ' Matches a part of any message shown so far, so a long message can be recognised by one
        ' phrase of it.
        Pantalla.Esperar(Function() Pantalla.Mensajes.Any(Function(m) m.Contains(texto)))
    End Sub

    <Fact>
    Public Sub DireccionDeLaBaseRegistraOtraCarpeta()
        Arrancar()
        ' A random eight-character suffix keeps the folder apart from other runs and from other
        ' tests.
        Dim Otra = Path.Combine(Path.GetTempPath(), "pventasnet-dir-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(Otra)
        Elegir(Function(p) p.Direccion)
        Dim d = Abierta(Of Direcc)()
        ' The dialog opens on the folder the program currently uses.
        Assert.Equal(Carpeta, Pantalla.EnUi(Function() d.Text13.Text))
        ' A folder without Ventas.mdb is refused and nothing is registered.
        Pantalla.EnUi(Sub() d.Text13.Text = Otra)
        Pulsar(d.Command25)
        Mensaje("No se encuentra la Base de Datos en esa ubicación")
        ' The rejected folder must not be stored: DIR still holds the first folder.
        Assert.Equal(Carpeta, GetSetting("PVentasNet", "PV", "DIR"))
        ' With a Ventas.mdb copied into it, the same folder is now accepted on the next click.
        File.Copy(Path.Combine(Carpeta, "Ventas.mdb"), Path.Combine(Otra, "Ventas.mdb"))
        Pulsar(d.Command25)
        ' The restart prompt is answered with OK, which is not Yes: the program goes on.
        Mensaje("¿Cerrar el sistema ahora?")
        Assert.Equal(Otra, GetSetting("PVentasNet", "PV", "DIR"))
        ' Besides the stored setting, the running program's path switches to the new folder at
        ' once.
        Assert.Equal(Otra, InicioCarga.PathArchivo)
        Assert.Contains("¡¡¡Reinicie la Aplicación!!!", Pantalla.Mensajes)
    End Sub

    <Fact>
    Public Sub ContrasenaDeAdministradorSeHabilita()
        Arrancar()
        Elegir(Function(p) p.Pasword)
        Dim f = Abierta(Of PassFrm)()
        ' With no password stored yet there is no old one to type, so the old-password box starts
        ' disabled.
        Assert.False(Pantalla.EnUi(Function() f.txtPassword0.Enabled))
        Pantalla.EnUi(Sub()
                          f.txtPassword1.Text = "clave"
                          f.txtPassword2.Text = "clave"
                      End Sub)
        Pulsar(f.cmdOK)
        Mensaje("¿Cerrar el sistema ahora?")
        Assert.Contains("Se ha habilitado la contraseña", Pantalla.Mensajes)
        ' LeePass reads the stored form of the password and LeeClave reads it back as plain text.
        ' Both show that the password was saved.
        Assert.NotEqual("", RegAPISPass.LeePass("PV"))
        Assert.Equal("clave", Encriptador.LeeClave("PV"))
    End Sub

    <Fact>
    Public Sub ContrasenaSeCambiaSoloConLaAnteriorYSeQuitaDejandoVacias()
        Arrancar()
        ' A stored password makes the dialog require the old one, so its box is enabled.
        Encriptador.EscribeClave("clave", "PV")
        Elegir(Function(p) p.Pasword)
        Dim f = Abierta(Of PassFrm)()
        Assert.True(Pantalla.EnUi(Function() f.txtPassword0.Enabled))
        ' A wrong old password, then two new ones that differ: both refused, the old one stays.
        Pantalla.EnUi(Sub()
                          f.txtPassword0.Text = "otra"
                          f.txtPassword1.Text = "nueva"
                          f.txtPassword2.Text = "nueva"
                      End Sub)
        Pulsar(f.cmdOK)
        Mensaje("La contraseña no es válida")
        Pantalla.EnUi(Sub()
                          f.txtPassword0.Text = "clave"
                          f.txtPassword2.Text = "nuevo"
                      End Sub)
        Pulsar(f.cmdOK)
        Mensaje("Las nuevas contraseñas no son iguales")
        ' After two new passwords that differ, both new boxes are emptied while the old one keeps
        ' its text. That is why only txtPassword1 and txtPassword2 are filled again.
        Assert.Equal("", Pantalla.EnUi(Function() f.txtPassword1.Text & f.txtPassword2.Text))
        Assert.Equal("clave", Encriptador.LeeClave("PV"))
        Pantalla.EnUi(Sub()
                          f.txtPassword1.Text = "nueva"
                          f.txtPassword2.Text = "nueva"
                      End Sub)
        Pulsar(f.cmdOK)
        Mensaje("¿Cerrar el sistema ahora?")
        Assert.Contains("La contraseña se ha cambiado con Éxito", Pantalla.Mensajes)
        Assert.Equal("nueva", Encriptador.LeeClave("PV"))
        ' The old password and both new ones empty remove it.
        Pantalla.Mensajes.Clear()
        Elegir(Function(p) p.Pasword)
        f = Abierta(Of PassFrm)()
        ' Only the old password is typed; both new boxes are left empty, which removes the
        ' password.
        Pantalla.EnUi(Sub() f.txtPassword0.Text = "nueva")
        Pulsar(f.cmdOK)
        Mensaje("¿Cerrar el sistema ahora?")
        Assert.Contains("Se ha deshabilitado la contraseña", Pantalla.Mensajes)
        Assert.Equal("", RegAPISPass.LeePass("PV"))
    End Sub

    <Fact>
    Public Sub ConContrasenaElEmpleadoEntraComoVendedorDeLaTabla()
        Arrancar()
        Encriptador.EscribeClave("clave", "PV")
        ' Seller 7 has password 123. The test logs in with "ana" in lower case against the stored
        ' 'Ana', so the name match does not depend on case.
        Ejecutar("INSERT INTO Vendedores (Codigo, Nombre, Apellido, Contraseña) VALUES (7, 'Ana', 'Paz', '123')")
        Dim Intentos As Integer
        ' The first login window is answered by choosing the seller route, which leads to the
        ' seller login answered below.
        Pantalla.Contestar(Of frmLogin)(Sub(f)
                                            f.Empleado.Checked = True
                                            f.cmdOK.PerformClick()
                                        End Sub)
        ' A wrong password shows the seller login again; the right one lets the seller in.
        For Each Clave In {"999", "123"}
            ' The loop value is copied so that each queued handler keeps its own password. The
            ' answers are used in order: 999 first, then 123.
            Dim c = Clave
            Pantalla.Contestar(Of LoginForm)(Sub(f)
                                                 Intentos += 1
                                                 f.UsernameTextBox.Text = "ana"
                                                 f.PasswordTextBox.Text = c
                                                 f.OK.PerformClick()
                                             End Sub)
        Next
        Reiniciar()
        ' Intentos = 2 shows that the wrong password led to a second seller login before the main
        ' window opened.
        Pantalla.Esperar(Function() MyProject.Forms.Principal.Visible AndAlso Intentos = 2)
        Assert.False(InicioCarga.ModoAdministrador)
        Assert.Equal(7, InicioCarga.NroCodVendedor)
        Assert.Equal("Ana", InicioCarga.DescripcionItem)
        ' The seller's code is written into the till's configuration row, read back as Int64.
        Assert.Equal(7L, Valor("Select NroVendedor from ConfiguracionCaja where NroCaja=1"))
        Pantalla.EnUi(Sub()
                          Dim p = MyProject.Forms.Principal
                          ' A seller session disables Herramientas, Compras, ABMs and
                          ' Configuración, and keeps Caja and Ayuda.
                          Assert.False(p.Herramientas.Enabled OrElse p.Compras.Enabled OrElse p.ABMs.Enabled OrElse p.Configuracion.Enabled)
                          Assert.True(p.Caja.Enabled AndAlso p.Ayuda.Enabled)
                      End Sub)
    End Sub

    <Fact>
    Public Sub ConContrasenaElAdministradorEntraConLaSuya()
        Arrancar()
        Encriptador.EscribeClave("clave", "PV")
        Pantalla.Contestar(Of frmLogin)(Sub(f)
                                            f.txtPassword.Text = "otra"
                                            ' The click is posted so that the message about the
                                            ' wrong password can open outside this handler.
                                            f.BeginInvoke(New MethodInvoker(AddressOf f.cmdOK.PerformClick))
                                        End Sub)
        Pantalla.Contestar(Function(f)
                               ' This second answer waits until the wrong-password message has
                               ' been shown, so it answers only the login window that opens again
                               ' after it.
                               If TypeOf f IsNot frmLogin OrElse Not Pantalla.Mensajes.Any(Function(m) m.Contains("no es válida")) Then Return False
                               DirectCast(f, frmLogin).txtPassword.Text = "clave"
                               DirectCast(f, frmLogin).cmdOK.PerformClick()
                               Return True
                           End Function)
        Reiniciar()
        Pantalla.Esperar(Function() MyProject.Forms.Principal.Visible AndAlso Not Application.OpenForms.OfType(Of frmLogin)().Any(Function(f) f.Visible))
        Assert.True(InicioCarga.ModoAdministrador)
        Assert.True(Pantalla.EnUi(Function() MyProject.Forms.Principal.Herramientas.Enabled))
    End Sub

    <Fact>
    Public Sub CambiarNumeroDeCajaPideUnoMayorQueCero()
        Arrancar()
        ' This menu item opens the dialog that changes the till number.
        Elegir(Function(p) p.BorrarNúmeroDeCajaToolStripMenuItem)
        Dim f = Abierta(Of CambiarNroCaja)()
        Assert.Equal("Caja N° 1", Pantalla.EnUi(Function() f.Label3.Text))
        ' Input answers are used in order: 0 is refused, and the dialog then asks again and gets
        ' 2.
        Pantalla.ContestarInputBox("0")
        Pantalla.ContestarInputBox("2")
        Pulsar(f.Command25)
        Mensaje("Reinicie la aplicación")
        Assert.Contains("El numero de Caja no puede ser menor que 1", Pantalla.Mensajes)
        Assert.Equal("2", GetSetting("PVentasNet", "PV", "CAJA"))
        Assert.Equal(2, InicioCarga.NroCaja)
        ' The new till starts its sale numbers again at 1.
        Assert.Equal(1, InicioCarga.NroVenta)
    End Sub

    <Fact>
    Public Sub CambiarNumeroDeCajaRechazaLetrasYSeCancela()
        Arrancar()
        Elegir(Function(p) p.BorrarNúmeroDeCajaToolStripMenuItem)
        Dim f = Abierta(Of CambiarNroCaja)()
        ' Letters are asked again; Cancel then leaves the till as it was.
        Pantalla.ContestarInputBox("dos")
        Pantalla.ContestarInputBox("")
        Pulsar(f.Command25)
        Mensaje("El numero de Caja no puede ser menor que 1")
        ' Waits until the refusal has been handled before checking that nothing changed.
        Pantalla.Esperar(Function() InicioCarga.NroCaja = 1)
        Assert.DoesNotContain("Reinicie la aplicación", Pantalla.Mensajes)
        Assert.Equal("1", GetSetting("PVentasNet", "PV", "CAJA"))
        Assert.True(Pantalla.EnUi(Function() f.Visible))
    End Sub

    <Fact>
    Public Sub BackUpCopiaLaBaseConLaFechaDelDia()
        Arrancar()
        Dim Destino = Directory.CreateDirectory(Path.Combine(Carpeta, "copias")).FullName
        Elegir(Function(p) p.Bkup)
        Dim f = Abierta(Of Back)()
        ' The copy's name is V- followed by the day, month and two-digit year of today, with the
        ' .mdb extension.
        Dim Nombre = "V-" & Format(Now, "ddMMyy") & ".mdb"
        Assert.Equal("Archivo: " & Nombre, Pantalla.EnUi(Function() f.Label2.Text))
        Pantalla.EnUi(Sub() f.Text13.Text = Destino)
        Pulsar(f.Command25)
        Cerrada(f)
        Assert.Contains("Archivo Copiado", Pantalla.Mensajes)
        ' The copy must match the base byte for byte.
        Assert.Equal(File.ReadAllBytes(Path.Combine(Carpeta, "Ventas.mdb")), File.ReadAllBytes(Path.Combine(Destino, Nombre)))
    End Sub

    <Fact>
    Public Sub BackUpDelMismoDiaSeReemplazaSoloSiSeAcepta()
        Arrancar()
        ' No destination is typed in this test, so the copy goes to the base folder, where a file
        ' with today's name already exists.
        Dim Copia = Path.Combine(Carpeta, "V-" & Format(Now, "ddMMyy") & ".mdb")
        File.WriteAllText(Copia, "anterior")
        Elegir(Function(p) p.Bkup)
        Dim f = Abierta(Of Back)()
        ' The answer is queued before the click, so the "already exists" question gets No and the
        ' old file is kept.
        Pantalla.ContestarMensaje(DialogResult.No)
        Pulsar(f.Command25)
        Mensaje("El Archivo ya existe")
        Assert.Equal("anterior", File.ReadAllText(Copia))
        ' Yes to the same question replaces the file with the base.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pulsar(f.Command25)
        Cerrada(f)
        Assert.Equal(File.ReadAllBytes(Path.Combine(Carpeta, "Ventas.mdb")), File.ReadAllBytes(Copia))
    End Sub

    <Fact>
    Public Sub RestaurarReemplazaLaBaseConLaCopia()
        Arrancar()
        Dim Copia = Path.Combine(Carpeta, "copia.mdb")
        ' The copy is taken while Vendedores has a row, and the table is then emptied. A restored
        ' base is therefore recognised by that row coming back.
        Ejecutar("INSERT INTO Vendedores (Codigo, Nombre) VALUES (3, 'Copia')")
        File.Copy(Path.Combine(Carpeta, "Ventas.mdb"), Copia)
        Ejecutar("DELETE FROM Vendedores")
        Elegir(Function(p) p.Restaurar)
        Dim f = Abierta(Of Rest)()
        ' Nothing chosen, or a file that is not there: refused.
        Pulsar(f.Command25)
        Mensaje("Seleccione el Archivo a restaurar")
        Pantalla.EnUi(Sub() f.Text13.Text = Path.Combine(Carpeta, "no.mdb"))
        Pulsar(f.Command25)
        Mensaje("No se encuentra la Base de Datos en esa ubicación")
        ' Answering No to the confirmation leaves the base as it is.
        Pantalla.EnUi(Sub() f.Text13.Text = Copia)
        Pantalla.ContestarMensaje(DialogResult.No)
        Pulsar(f.Command25)
        Mensaje("será reemplazada por la copia de seguridad")
        ' Answering No to the replace question leaves the table empty.
        Assert.Equal(0L, Valor("Select count(*) from Vendedores"))
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pulsar(f.Command25)
        Mensaje("¿Cerrar el sistema ahora?")
        Assert.Contains("Archivo Restaurado", Pantalla.Mensajes)
        ' The restore replaces the base file itself, so Valor reads the copy's row from
        ' Ventas.mdb.
        Assert.Equal("Copia", Valor("Select Nombre from Vendedores"))
    End Sub

    <Fact>
    Public Sub AlSalirGuardaLaCopiaDelDiaYBorraLasDeMasDeSieteDias()
        Arrancar()
        Dim Auto = Directory.CreateDirectory(Path.Combine(Carpeta, "AutoBack")).FullName
        ' Copies 8, 7 and 3 days old. On exit only the 8-day one is deleted, so a copy exactly 7
        ' days old is kept.
        For Each Dias In {8, 7, 3}
            File.WriteAllText(Path.Combine(Auto, "AB" & Format(Now.AddDays(-Dias), "ddMMyy") & ".mdb"), "vieja")
        Next
        Pantalla.Mensajes.Clear()
        ' Exiting shows frmSplash2, and the answer closes it as soon as it appears.
        Pantalla.Contestar(Of frmSplash2)(Sub(s) s.Close())
        Elegir(Function(p) p.Salir)
        Dim Hoy = Path.Combine(Auto, "AB" & Format(Now, "ddMMyy") & ".mdb")
        ' Waits for today's copy and for the exit splash to be gone, so the deletion below has had
        ' its chance to run.
        Pantalla.Esperar(Function() File.Exists(Hoy) AndAlso Not Application.OpenForms.OfType(Of frmSplash2)().Any(Function(s) s.Visible))
        Pantalla.Esperar(Function() Not File.Exists(Path.Combine(Auto, "AB" & Format(Now.AddDays(-8), "ddMMyy") & ".mdb")))
        Assert.True(File.Exists(Path.Combine(Auto, "AB" & Format(Now.AddDays(-7), "ddMMyy") & ".mdb")))
        Assert.True(File.Exists(Path.Combine(Auto, "AB" & Format(Now.AddDays(-3), "ddMMyy") & ".mdb")))
        Assert.Equal(File.ReadAllBytes(Path.Combine(Carpeta, "Ventas.mdb")), File.ReadAllBytes(Hoy))
        ' Exiting writes the copy and deletes the old ones without showing any message.
        Assert.Empty(Pantalla.Mensajes)
    End Sub

    <Fact>
    Public Sub ExportarEImportarArticulosYPrecios()
        Arrancar()
        Articulo("779001", "Agua", 10, 6, Now)
        ' Exporting writes the file to a sub-folder, standing for the copy sent to a branch.
        Dim Archivo = Path.Combine(Directory.CreateDirectory(Path.Combine(Carpeta, "sucursal")).FullName, "PrecioArticulosYDatos.mdb")
        Elegir(Function(p) p.ToolStripMenuItem6)
        Dim f = Abierta(Of ExportarImportarPrecios)()
        Pantalla.EnUi(Sub() f.nombrearchup.Text = Archivo)
        Pulsar(f.Button1)
        Mensaje("Archivo Copiado a: " & Archivo)
        ' The exported file is a database that Valor can read, and it holds the article.
        Assert.Equal("Agua", Valor("Select Descripcion from Articulos", Archivo))
        ' The file brings the categories back into a base that lost them, and its newer stock purchase
        ' joins the branch's own stock of 3.
        Ejecutar("UPDATE Articulos SET Stock=3, [Fecha Stock Nuevo]='2020-01-01 00:00:00'; DELETE FROM Rubros")
        Pantalla.EnUi(Sub() f.nombrearchdown.Text = Archivo)
        ' Two answers queued in order: OK to the message saying how many articles will be
        ' imported, then Yes to the confirmation.
        Pantalla.ContestarMensaje(DialogResult.OK)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pulsar(f.Button2)
        Mensaje("¡Datos Incorporados a la Base de Datos con Éxito!")
        Assert.Contains("Se importarán 1 Artículos", Pantalla.Mensajes)
        Assert.Equal("Agua", Valor("Select Descripcion from Articulos where CodBarras='779001'"))
        Assert.Equal("Bebidas", Valor("Select Rubro from Rubros"))
        Assert.Equal(9.0, Valor("Select Stock from Articulos where CodBarras='779001'"))
        ' Importar stock Total twice, each bringing back the file's stock, then Exportar again.
        Pantalla.EnUi(Sub() f.importar.Checked = True)
        For Each Vez In {1, 2}
            Ejecutar("UPDATE Articulos SET Stock=3")
            Pantalla.Mensajes.Clear()
            Pantalla.ContestarMensaje(DialogResult.OK)
            Pantalla.ContestarMensaje(DialogResult.Yes)
            Pulsar(f.Button2)
            Mensaje("¡Datos Incorporados a la Base de Datos con Éxito!")
            Assert.Equal(10.0, Valor("Select Stock from Articulos where CodBarras='779001'"))
        Next
        ' Exporting again over the same file still works after the imports.
        Pulsar(f.Button1)
        Mensaje("Archivo Copiado a: " & Archivo)
    End Sub

    ' Herramientas > Exportar/Importar: the interface of the stock import, opened on Archivo.
    Private Function AbrirImportarStock(Archivo As String) As ImportarStock
        ' Choosing AbrirInterface before Button2 opens the stock import window instead of
        ' importing at once.
        Elegir(Function(p) p.ToolStripMenuItem6)
        Dim f = Abierta(Of ExportarImportarPrecios)()
        Pantalla.EnUi(Sub()
                          f.nombrearchdown.Text = Archivo
                          f.AbrirInterface.Checked = True
                      End Sub)
        Pulsar(f.Button2)
        Return Abierta(Of ImportarStock)()
    End Function

    <Fact>
    Public Sub ImportarStockSumaElPorcentajeDelStockNuevoUnaSolaVez()
        Arrancar()
        ' The stock date setting is set to a day earlier than the purchase written below.
        Global.PVentasNet.My.MySettingsProperty.Settings.FechaStock = Now.AddDays(-1)
        Dim Compra = Now.AddHours(-1)
        ' The file (from the head office): new stock bought an hour ago.
        Articulo("01", "Agua", 10, 8, Compra)
        ' Vino uses unit 0, 'u', so its share of new stock is kept in whole units.
        Articulo("02", "Vino", 10, 5, Compra, Unidad:=0)
        Articulo("03", "Soda", 9, 6, Compra)
        Articulo("04", "Jugo", 9, 4, Compra)
        Articulo("05", "Te", 1, 0, Compra)
        Dim Archivo = Path.Combine(Carpeta, "stock.mdb")
        ' The file is a copy of the base as the head office has it, taken before the branch's own
        ' changes below.
        File.Copy(Path.Combine(Carpeta, "Ventas.mdb"), Archivo)
        ' This branch: older stock of Agua and Vino, Soda already took this purchase, no Jugo or Te.
        Ejecutar("UPDATE Articulos SET Stock=3, [Fecha Stock Nuevo]='2020-01-01 00:00:00' WHERE CodBarras='01'; " &
                 "UPDATE Articulos SET Stock=2, [Fecha Stock Nuevo]='2020-01-01 00:00:00' WHERE CodBarras='02'; " &
                 "UPDATE Articulos SET Stock=4 WHERE CodBarras='03'; DELETE FROM Articulos WHERE CodBarras IN ('04', '05')")
        Dim i = AbrirImportarStock(Archivo)
        ' The articles with new stock are listed, ticked, with the part to import.
        Pantalla.EnUi(Sub()
                          ' Button10 applies the 50 % to the grid. Four articles have new stock
                          ' (Te has none), and Agua's share is half of 8, that is 4.
                          i.PorcentajeStock.Value = 50
                          i.Button10.PerformClick()
                          Assert.Equal(4, i.DataGrid1.RowCount)
                          Dim Agua = i.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("CodBarras").Value) = "01")
                          Assert.True(CBool(Agua.Cells("Importar Stock").Value))
                          Assert.Equal(4D, CDec(Agua.Cells("Stock Importado").Value))
                      End Sub)
        Pulsar(i.Button9)
        Mensaje("¡Datos Incorporados a la Base de Datos con Éxito!")
        ' The count covers all five articles of the file, including Te, which has no new stock.
        Assert.Contains("Se importarán 5 Artículos", Pantalla.Mensajes)
        Pulsar(i.Button5)
        Cerrada(i)
        ' Half the new stock joins the branch's own, in whole units for unit 0, and only once.
        Assert.Equal(7.0, Valor("Select Stock from Articulos where CodBarras='01'"))
        Assert.Equal(4.0, Valor("Select Stock from Articulos where CodBarras='02'"))
        Assert.Equal(4.0, Valor("Select Stock from Articulos where CodBarras='03'"))
        Assert.Equal(2.0, Valor("Select Stock from Articulos where CodBarras='04'"))
        Assert.Equal(0.0, Valor("Select Stock from Articulos where CodBarras='05'"))
    End Sub

    <Fact>
    Public Sub ImportarStockImprimeLosArticulosConStockNuevo()
        Arrancar()
        Global.PVentasNet.My.MySettingsProperty.Settings.FechaStock = Now.AddDays(-1)
        ' The printer setting is set to the system's default printer, so printing reaches the
        ' answered print dialog.
        Global.PVentasNet.My.MySettingsProperty.Settings.Impresora = New Drawing.Printing.PrinterSettings().PrinterName
        Articulo("01", "Agua", 1, 8, Now)
        Dim Archivo = Path.Combine(Carpeta, "stock.mdb")
        File.Copy(Path.Combine(Carpeta, "Ventas.mdb"), Archivo)
        Dim i = AbrirImportarStock(Archivo)
        ' The grid shows its seven columns, and prints the article with its code and new stock.
        Assert.Equal(7, Pantalla.EnUi(Function() i.DataGrid1.ColumnCount))
        ' The print dialog is answered before the click, and only text printed after Desde is
        ' checked.
        Pantalla.ContestarImpresion()
        Dim Desde = DateTime.Now
        Pulsar(i.Button6)
        ' The pattern allows one or more spaces between the fields: lower-case description,
        ' container, size and unit, code, and new stock.
        Assert.Matches("agua - botella - 500 ml +01 +8", TextoImpreso(Desde, "Listado de Artículos nuevos"))
        Pulsar(i.Button5)
        Cerrada(i)
    End Sub

    <Fact>
    Public Sub ImportarStockFiltraPorProveedorElegidoEnLaLista()
        Arrancar()
        Global.PVentasNet.My.MySettingsProperty.Settings.FechaStock = Now.AddDays(-1)
        ' Two suppliers, 5 and 6, each with one article that has new stock.
        Ejecutar("INSERT INTO Proveedores (Codigo, Denominacion) VALUES (5, 'Norte'); INSERT INTO Proveedores (Codigo, Denominacion) VALUES (6, 'Sur')")
        Articulo("01", "Agua", 1, 8, Now, Proveedor:=5)
        Articulo("02", "Soda", 1, 8, Now, Proveedor:=6)
        Dim Archivo = Path.Combine(Carpeta, "stock.mdb")
        File.Copy(Path.Combine(Carpeta, "Ventas.mdb"), Archivo)
        Dim i = AbrirImportarStock(Archivo)
        Pulsar(i.Button7)
        ' The supplier list: typing finds the supplier, Enter twice chooses it.
        Dim l = Abierta(Of ItemSel)()
        Pantalla.Esperar(Function() l.DataGrid1.RowCount = 2)
        Pantalla.EnUi(Sub()
                          Assert.Equal("Proveedores", l.Text)
                          ' Typing "su" and pressing Enter in the search box finds supplier 6;
                          ' Enter on the grid then chooses it and closes the list.
                          l.Text1.Text = "su"
                          Tecla(l.Text1, Keys.Enter)
                          Tecla(l.DataGrid1, Keys.Enter)
                      End Sub)
        Cerrada(l)
        Assert.Equal("6", Pantalla.EnUi(Function() i.Proveedor.Text))
        ' Button1 filters the import grid to the chosen supplier, leaving only Soda, code 02.
        Pulsar(i.Button1)
        Pantalla.Esperar(Function() i.DataGrid1.RowCount = 1)
        Assert.Equal("02", Pantalla.EnUi(Function() i.DataGrid1.Rows(0).Cells("CodBarras").Value))
        Pulsar(i.Button5)
        Cerrada(i)
    End Sub

    <Fact>
    Public Sub DescargarBaseNoLlegaAlServidorYDejaLaBase()
        ' The addresses are fixed in the code (descargas.example): no setting leads them to a local
        ' server, so the download fails and the base stays as it is.
        Arrancar()
        ' A row that a replaced base would not have, checked at the end.
        Ejecutar("INSERT INTO Vendedores (Codigo, Nombre) VALUES (1, 'Local')")
        Elegir(Function(p) p.DescargarBaseDeDatosVaciaToolStripMenuItem)
        Dim f = Abierta(Of DescargarBase)()
        Pantalla.EnUi(Sub() f.Bases.SelectedItem = "Supermercados")
        Pantalla.Mensajes.Clear()
        Pulsar(f.Command3)
        ' The failed download shows a single message; it is awaited before closing the window.
        Pantalla.Esperar(Function() Pantalla.Mensajes.Count = 1)
        Pulsar(f.Button5)
        Mensaje("¿Cerrar el sistema ahora?")
        ' Neither the completion message nor the replace question is ever shown.
        Assert.DoesNotContain(Pantalla.Mensajes, Function(m) m.Contains("Descarga completa") OrElse m.Contains("Reemplazará"))
        Assert.Equal("Local", Valor("Select Nombre from Vendedores"))
    End Sub

    <Fact>
    Public Sub BuscadorDeImagenesEligeElArticuloYGuardaSuImagen()
        Arrancar()
        Articulo("01", "Agua", 1, 0, Now)
        Articulo("02", "Soda", 1, 0, Now)
        ' The Articulos item opens the articles window without a modal loop, so it is clicked
        ' directly inside EnUi.
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.Articulos.PerformClick())
        Dim a = Pantalla.EnUi(Function() MyProject.Forms.ABMArticulos)
        Pulsar(a.ImagenDeInternet)
        Dim b = Abierta(Of FrmBrowserArticulos)()
        ' The first article is searched on the web at once (the WebBrowser shows nothing under Mono).
        Assert.Equal("http://www.bing.com/images/search?q= Agua", Pantalla.EnUi(Function() b.CboAddress.Text))
        ' F8 list of articles (ItemSel): the one clicked is loaded.
        Pulsar(b.Command29)
        Dim l = Abierta(Of ItemSel)()
        Pantalla.Esperar(Function() l.DataGrid1.RowCount = 2)
        Pantalla.EnUi(Sub()
                          ' Selecting the second row (Soda, code 02) and raising Click loads that
                          ' article into the browser window.
                          l.DataGrid1.CurrentCell = l.DataGrid1.Rows(1).Cells(0)
                          Evento(l.DataGrid1, "OnClick", EventArgs.Empty)
                      End Sub)
        Cerrada(l)
        Assert.Equal("02", Pantalla.EnUi(Function() b.Text10.Text))
        Assert.Contains("Soda", Pantalla.EnUi(Function() b.Desc.Text))
        ' An image pasted in the box opens enlarged (Zoom), closes with Escape, and is saved.
        Pantalla.EnUi(Sub() b.ImagenPic.Image = New Drawing.Bitmap(40, 30))
        ' The mouse-down is posted, so that the window it opens does not block EnUi.
        Pantalla.EnUi(Sub() b.BeginInvoke(New MethodInvoker(Sub() Evento(b.ImagenPic, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)))))
        Dim z = Abierta(Of Zoom)()
        ' Zoom shows the same Image instance, not a copy.
        Assert.Same(Pantalla.EnUi(Function() b.ImagenPic.Image), Pantalla.EnUi(Function() z.Image1.Image))
        Pantalla.EnUi(Sub() Evento(z, "OnKeyDown", New KeyEventArgs(Keys.Escape)))
        Cerrada(z)
        Pulsar(b.Button1)
        ' Saving writes the image only to the loaded article, 02; article 01 keeps a NULL image.
        Pantalla.Esperar(Function() Valor("Select Imagen from Articulos where CodBarras='02'") IsNot DBNull.Value)
        Assert.Equal(DBNull.Value, Valor("Select Imagen from Articulos where CodBarras='01'"))
        Pantalla.EnUi(Sub() b.Close())
        Cerrada(b)
    End Sub

    <Fact>
    Public Sub ImportarExcelCargaLaHojaYCreaArticulosRubrosYMarcas()
        Arrancar()
        ' A header row, then two rows in the same rubro with different marcas. A1's size is "1"
        ' with no unit; A2's size is "2" with unit "m".
        Dim Archivo = Libro(Path.Combine(Carpeta, "lista.xlsx"),
                            {"Codigo", "Rubro", "Marca", "Descripcion", "Tamaño", "Unidad", "Costo", "Precio"},
                            {"A1", "Caños", "Tigre", "Codo 90", "1", "", 10.5, 15.99},
                            {"A2", "Caños", "Awaduct", "Tubo", "2", "m", 20, 30})
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.Articulos.PerformClick())
        Dim a = Pantalla.EnUi(Function() MyProject.Forms.ABMArticulos)
        Pulsar(a.Importar)
        Dim e = Abierta(Of ImportarExcel)()
        ' The file-dialog answer is queued before Importar, which opens the dialog.
        ContestarArchivo(Archivo)
        Pulsar(e.Importar)
        ' Waits for at least the two data rows to be loaded into the grid.
        Pantalla.Esperar(Function() e.DataGridView1.RowCount >= 2)
        Pantalla.EnUi(Sub()
                          ' Every imported article goes into section 3, which is created with this
                          ' name.
                          e.CodigoSeccionExcel.Text = "3"
                          e.SeccionExcel.Text = "Ferretería"
                      End Sub)
        Pulsar(e.Transferir)
        Mensaje("Listo")
        ' The size is added to the description unless it is 1.
        Assert.Equal("Codo 90", Valor("Select Descripcion from Articulos where CodBarras='A1'"))
        Assert.Equal("Tubo 2 m", Valor("Select Descripcion from Articulos where CodBarras='A2'"))
        ' Two marcas and one rubro: the rubro repeated on both rows is created once.
        Assert.Equal(2L, Valor("Select count(*) from Marcas"))
        Assert.Equal(1L, Valor("Select count(*) from Rubros"))
        Assert.Equal("Ferretería", Valor("Select Seccion from Secciones where Codigo=3"))
        ' Precio becomes PrecioFactura and Costo becomes Costo, with decimals kept.
        Assert.Equal(30D, Convert.ToDecimal(Valor("Select PrecioFactura from Articulos where CodBarras='A2'")))
        Assert.Equal(10.5D, Convert.ToDecimal(Valor("Select Costo from Articulos where CodBarras='A1'")))
    End Sub

    <Fact>
    Public Sub AcercaDeYUltimaVersionMuestranLaVersionLaCarpetaYLasPaginas()
        Arrancar()
        ' The window texts are compared with the running assembly's own version.
        Dim Version = GetType(Principal).Assembly.GetName().Version.ToString()
        Elegir(Function(p) p.AcercaDeToolStripMenuItem)
        Dim f = Abierta(Of AboutBox)()
        ' The logging script must exist before the link is clicked, or nothing is recorded.
        Navegador("http://www.sistemasventas.example")
        Pantalla.EnUi(Sub()
                          Assert.Equal("PVentasNet", f.LabelProductName.Text)
                          Assert.Equal("Versión " & Version, f.LabelVersion.Text)
                          Assert.Contains("- Dirección Base de Datos: " & Carpeta, f.TextBoxDescription.Text)
                          ' The link click is raised on the first link of the LinkLabel, as a
                          ' user's click does.
                          Evento(f.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0)))
                      End Sub)
        Abierto("http://www.sistemasventas.example")
        Pulsar(f.OKButton)
        Cerrada(f)
        ' Última Versión: the page of the new version (its WebBrowser shows nothing under Mono).
        Elegir(Function(p) p.ÚltimaVersiónToolStripMenuItem)
        Dim n = Abierta(Of NuevasVersiones)()
        Assert.Equal("Versión Actual: " & Version, Pantalla.EnUi(Function() n.LabelVersion.Text))
        Navegador("http://updates.example/PVentasNet/PVentasNet.htm")
        ' Button4 opens the new version's page, which the logging script records.
        Pulsar(n.Button4)
        Abierto("http://updates.example/PVentasNet/PVentasNet.htm")
        ' Consulta opens the support page (the mail it writes is a mailto: address too long for a file
        ' name, so the logging program can't stand for the mail client).
        Pantalla.EnUi(Sub() n.Close())
        Elegir(Function(p) p.RealizarConsultaOComentarioToolStripMenuItem)
        Dim c = Abierta(Of Consulta)()
        Navegador("http://www.empresa.example")
        ' Command4 opens the support page; Command2 closes the window.
        Pulsar(c.Command4)
        Abierto("http://www.empresa.example")
        Pulsar(c.Command2)
        Cerrada(c)
    End Sub

    <Fact>
    Public Sub RegistrarRechazaUnNumeroDeSerieEquivocado()
        Arrancar()
        Elegir(Function(p) p.RegistrarPVentaNetToolStripMenuItem)
        Dim f = Abierta(Of Registrar)()
        Pantalla.EnUi(Sub() f.NroSerie.Text = "0123456789ABCDEF")
        Pulsar(f.BtnRegistro)
        Mensaje("¡El número de serie no es válido!")
        Assert.Equal("", GetSetting("PVentasNet", "PV", "REG"))
        ' Register reads the registration again, so the refused number leaves the copy
        ' unregistered, as the window title shows.
        InicioCarga.Register()
        Assert.False(InicioCarga.Registrado)
        Assert.Contains("Programa NO REGISTRADO", Pantalla.EnUi(Function() MyProject.Forms.Principal.Text))
    End Sub

    <Fact>
    Public Sub GenerarMuestraElIdentificadorEnUnaCopiaSinRegistrar()
        Arrancar()
        Elegir(Function(p) p.RegistrarPVentaNetToolStripMenuItem)
        Dim f = Abierta(Of Registrar)()
        ' Generar opens no modal window, so it is clicked directly inside EnUi and checked right
        ' after.
        Pantalla.EnUi(Sub() f.BtnGenerar.PerformClick())
        ' The form stays open with an identifier shown and the button disabled, and nothing is
        ' stored under REG.
        Assert.True(Pantalla.EnUi(Function() f.Visible AndAlso f.Identificador.Text <> "" AndAlso Not f.BtnGenerar.Enabled))
        Assert.Equal("", GetSetting("PVentasNet", "PV", "REG"))
        InicioCarga.Register()
        Assert.False(InicioCarga.Registrado)
    End Sub

    <Fact>
    Public Sub PagoDeLicenciaAbreLasPaginasDePago()
        Arrancar()
        Elegir(Function(p) p.RegistrarPVentaNetToolStripMenuItem)
        Dim f = Abierta(Of Registrar)()
        ' Each payment link gets a logging script: the first two are opened from the payment
        ' window, the other two from the menu.
        For Each Enlace In {"http://pagos.example/licencia", "http://pagos-exterior.example/vendedor/50", "http://mpago.la/EJEMPLO1", "http://www.paypal.me/VendedorEjemplo/55"}
            Navegador(Enlace)
        Next
        Pulsar(f.Pagar)
        Dim Pago = Abierta(Of PagoLicencia)()
        ' Button1 and Button2 each open one page; both launches are awaited below.
        Pulsar(Pago.Button1)
        Pulsar(Pago.Button2)
        Abierto("http://pagos.example/licencia")
        Abierto("http://pagos-exterior.example/vendedor/50")
        ' The same payments from the Herramientas menu.
        Pantalla.EnUi(Sub() Pago.Close())
        Pantalla.EnUi(Sub() f.Close())
        Cerrada(f)
        ' Each menu item opens one of the two remaining payment pages.
        Elegir(Function(p) p.PagosLicenciaDentroDeArgentinaToolStripMenuItem)
        Elegir(Function(p) p.PagosLicenciaFueraDeArgentinaToolStripMenuItem)
        Abierto("http://mpago.la/EJEMPLO1")
        Abierto("http://www.paypal.me/VendedorEjemplo/55")
    End Sub

    <Fact>
    Public Sub CalculadoraAbreLaDelSistema()
        Arrancar()
        ' A logging xcalc on PATH stands in for the system's calculator.
        Navegador("xcalc")
        Elegir(Function(p) p.CalculadoraToolStripMenuItem)
        Abierto("xcalc")
        ' Opening the calculator leaves the main window showing.
        Assert.True(Pantalla.EnUi(Function() MyProject.Forms.Principal.Visible))
    End Sub

    <Fact>
    Public Sub VentanasOrdenaMinimizaMaximizaYCierraLasPantallas()
        Arrancar()
        Pantalla.EnUi(Sub()
                          ' Two child windows are opened directly; they show without a modal loop.
                          MyProject.Forms.Principal.ToolStripMenuItem4.PerformClick()
                          MyProject.Forms.Principal.Rubros.PerformClick()
                      End Sub)
        ' CajaVentas and CajaCompras are hidden children from the start; the two opened are shown.
        Dim Hijas = Function() MyProject.Forms.Principal.MdiChildren.Where(Function(h) h.Visible).ToArray()
        Assert.Equal(2, Pantalla.EnUi(Function() Hijas().Length))
        Pantalla.EnUi(Sub()
                          Dim p = MyProject.Forms.Principal
                          ' This item puts every child back in the normal state, so the layouts
                          ' below can move them.
                          p.ToolStripMenuItem8.PerformClick()
                          Assert.All(Hijas(), Sub(h) Assert.Equal(FormWindowState.Normal, h.WindowState))
                          p.TileVerticalToolStripMenuItem.PerformClick()
                          ' Side by side: same Top and different Left. Horizontal tiling gives the
                          ' opposite, and the cascade differs in both.
                          Assert.NotEqual(Hijas()(0).Left, Hijas()(1).Left)
                          Assert.Equal(Hijas()(0).Top, Hijas()(1).Top)
                          p.TileHorizontalToolStripMenuItem.PerformClick()
                          Assert.Equal(Hijas()(0).Left, Hijas()(1).Left)
                          Assert.NotEqual(Hijas()(0).Top, Hijas()(1).Top)
                          p.CascadeToolStripMenuItem.PerformClick()
                          Assert.NotEqual(Hijas()(0).Left, Hijas()(1).Left)
                          Assert.NotEqual(Hijas()(0).Top, Hijas()(1).Top)
                          p.ToolStripMenuItem3.PerformClick()
                          Assert.All(Hijas(), Sub(h) Assert.Equal(FormWindowState.Minimized, h.WindowState))
                          p.ArrangeIconsToolStripMenuItem.PerformClick()
                          ' The maximize item acts on the active child only.
                          p.ToolStripMenuItem2.PerformClick()
                          Assert.Equal(FormWindowState.Maximized, p.ActiveMdiChild.WindowState)
                          p.CloseAllToolStripMenuItem.PerformClick()
                      End Sub)
        ' Closing all windows is awaited, because the children close through the message loop.
        Pantalla.Esperar(Function() Hijas().Length = 0)
    End Sub

    <Fact>
    Public Sub CodigosConElPrecioVacioNoBorranElStock()
        Arrancar()
        ' Stock 5 must stay the same after the labels are printed.
        Articulo("2400001", "Queso", 5, 0, Now)
        MySettings.Default.Impresora = New Drawing.Printing.PrinterSettings().PrinterName
        Elegir(Function(p) p.ImprimirCodigosEANToolStripMenuItem)
        Dim f = Abierta(Of GenerarCodigoEan)()
        Pantalla.EnUi(Sub() f.CConf.Checked = True)
        ' The article choice is queued before Command2, which opens the choice.
        TablasDePrueba.Elegir("2400001")
        Pantalla.EnUi(Sub() f.Command2.PerformClick())
        ' Four labels printed with the price box emptied, and the stock update checked.
        Pantalla.ContestarImpresion()
        Pantalla.EnUi(Sub()
                          ' The price box is emptied, four copies are asked for, and the stock
                          ' update box is checked, before printing.
                          f.PrecioTotal.Text = ""
                          f.Copias.Value = 4
                          f.CheckBox2.Checked = True
                          f.Button2.PerformClick()
                      End Sub)
        Assert.Equal(5.0, CDbl(Valor("SELECT Stock FROM Articulos WHERE CodBarras='2400001'")))
    End Sub

    <Fact>
    Public Sub CodigosImpresosDesdeLaVistaPreviaSalenTodos()
        Arrancar()
        MySettings.Default.Impresora = New Drawing.Printing.PrinterSettings().PrinterName
        Elegir(Function(p) p.ImprimirCodigosEANToolStripMenuItem)
        Dim f = Abierta(Of GenerarCodigoEan)()
        ' 100 labels, 80 to a sheet: the preview is drawn, then its Print button prints both sheets
        ' (Mono's button does nothing, so the test prints the document as that button does).
        Dim Dibujada As Boolean
        Dim Paginas As Integer
        ' Starting at -1 makes the assertion fail clearly if the preview was never answered.
        Dim Impresas As Integer = -1
        Pantalla.EnUi(Sub()
                          ' PrintPage counts pages, and EndPrint marks that the preview has
                          ' finished drawing the document.
                          AddHandler f.ImprimirCodigo.PrintPage, Sub(s, e) Paginas += 1
                          AddHandler f.ImprimirCodigo.EndPrint, Sub(s, e) Dibujada = True
                          f.txtCodigoBarras.Text = "779123456789"
                          f.Copias.Value = 100
                      End Sub)
        Pantalla.Contestar(Function(d)
                               ' Returns False until the preview has been drawn, so the dialog is
                               ' answered only once its pages are ready.
                               If TypeOf d IsNot PrintPreviewDialog OrElse Not Dibujada Then Return False
                               ' The count is reset because drawing the preview already counted
                               ' its pages; only the print run is counted.
                               Paginas = 0
                               DirectCast(d, PrintPreviewDialog).Document.Print()
                               Impresas = Paginas
                               d.Close()
                               Return True
                           End Function)
        Pantalla.EnUi(Sub() f.Button5.PerformClick())
        ' 100 labels at 80 to a sheet take 2 pages.
        Assert.Equal(2, Impresas)
    End Sub
End Class
