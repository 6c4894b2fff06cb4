Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Mono.Data.Sqlite
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' The screens of the Configuración, Ventas and Nube menus these tests cover: the non-fiscal
''' printer settings, grouped sales, articles imported from a master database and the articles and
''' prices sent to and fetched from the cloud (a local FTP and HTTP server).
''' </summary>
Public Class FormulariosTests
    Implements IDisposable

    ''' <summary>
    ''' This holds the server processes started by Servidor, so Dispose can end them.
    ''' </summary>
    Private ReadOnly Servidores As New List(Of Process)

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Proceso In Servidores
            ' A server that has already exited is not killed again; every process gets a wait
            ' bounded to 5000 ms.
            If Not Proceso.HasExited Then Proceso.Kill()
            Proceso.WaitForExit(5000)
        Next
        Pantalla.Cerrar()
    End Sub

    ''' <summary>
    ''' All statements run in order on one connection; the .mdb files are opened here as SQLite
    ''' databases.
    ''' </summary>
    Private Shared Sub Ejecutar(ByVal Archivo As String, ByVal ParamArray SQL As String())
        Using Conexion As New SqliteConnection("Data Source=" & Archivo)
            Conexion.Open()
            For Each Texto In SQL
                Using cmd As New SqliteCommand(Texto, Conexion)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Private Shared Function Valor(ByVal Archivo As String, ByVal SQL As String) As String
        Using Conexion As New SqliteConnection("Data Source=" & Archivo), cmd As New SqliteCommand(SQL, Conexion)
            Conexion.Open()
            ' Convert.ToString turns a Nothing or DBNull result into "", so an empty table reads
            ' as "".
            Return Convert.ToString(cmd.ExecuteScalar())
        End Using
    End Function

    Private Shared Sub Menu(ByVal Item As Func(Of Principal, ToolStripMenuItem))
        ' The click runs on the UI thread against the default instance of Principal.
        Pantalla.EnUi(Sub() Item(MyProject.Forms.Principal).PerformClick())
    End Sub

    Private Shared Function PuertoLibre() As Integer
        ' Port 0 makes the system choose a free port; the listener is stopped right away, so only
        ' the number is kept.
        Dim Escucha As New TcpListener(IPAddress.Loopback, 0)
        Escucha.Start()
        Dim Puerto = CType(Escucha.LocalEndpoint, IPEndPoint).Port
        Escucha.Stop()
        Return Puerto
    End Function

    ' Starts a local server and waits (bounded) until it takes connections; returns its port.
    Private Function Servidor(ByVal Argumentos As String) As Integer
        Dim Puerto = PuertoLibre()
        ' The port replaces {0} in the arguments; the process is added to the list before the
        ' wait, so Dispose ends it even if the wait times out.
        Servidores.Add(Process.Start(New ProcessStartInfo("/usr/bin/python3", String.Format(Argumentos, Puerto)) With {.UseShellExecute = False}))
        Dim Limite = DateTime.Now.AddSeconds(15)
        Do
            Try
                ' The first connection that succeeds returns the port; Using closes this probe
                ' client at once.
                Using Cliente As New TcpClient("127.0.0.1", Puerto)
                    Return Puerto
                End Using
            Catch ex As SocketException
                ' A refused connection is retried every 100 ms until 15 s have passed, and then
                ' the last SocketException is thrown.
                If DateTime.Now > Limite Then Throw
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Function

    <Fact>
    Public Sub ImpresorasGuardadasSeLeenAlReiniciar()
        Dim Claves = {"PuertoSerie", "PuertoUSB", "Ticketera", "Combinado", "Puerto", "TicketeraUSB", "Apaisada", "HojaPreimpresa", "MC"}
        ' The current values are read on the UI thread and restored from this dictionary in
        ' Finally.
        Dim Antes = Pantalla.EnUi(Function() Claves.ToDictionary(Function(c) c, Function(c) MySettings.Default(c)))
        Try
            ' Values other than the saved ones: the other kind of printer, the page options turned over.
            Dim Combinado = CBool(Antes("Ticketera")), Apaisada = Not CBool(Antes("Apaisada")), Preimpresa = Not CBool(Antes("HojaPreimpresa"))
            ' Each value differs from the saved one: MC 12 becomes 5 and any other value becomes
            ' 12; COM3 becomes COM4 and anything else becomes COM3; the name gets six random hex
            ' digits.
            Dim Nombre = "Ticketera " & Guid.NewGuid().ToString("N").Substring(0, 6), MC = If(CInt(Antes("MC")) = 12, 5, 12), Puerto = If(CStr(Antes("Puerto")) = "COM3", "COM4", "COM3")
            Pantalla.Arrancar()
            Pantalla.Contestar(Of ConfiguracionImpresora)(Sub(f)
                                                              f.Ticketera.Checked = Not Combinado
                                                              f.Combinado.Checked = Combinado
                                                              f.TicketeraUSB.Text = Nombre
                                                              f.Apaisada.Checked = Apaisada
                                                              f.HojaPreimpresa.Checked = Preimpresa
                                                              f.MC.Value = MC
                                                              f.Puerto.Text = Puerto
                                                              f.cmdClose.PerformClick()
                                                          End Sub)
            Menu(Function(p) p.MenuConfiguraciónImpresoras)
            ' A restart: the settings in memory are dropped and read again from the user's files.
            Pantalla.Cerrar()
            ' Reload drops the values in memory so the restart reads what was written.
            Pantalla.EnUi(Sub() MySettings.Default.Reload())
            Pantalla.Arrancar(reinicio:=True)
            Dim Leido As String = Nothing
            Dim TicketAbierto As Boolean
            Pantalla.Contestar(Of ConfiguracionImpresora)(Sub(f)
                                                              ' Booleans are joined as "True" and "False",
                                                              ' matching the String.Join of the expected values.
                                                              Leido = String.Join("|", f.Ticketera.Checked, f.Combinado.Checked, f.TicketeraUSB.Text, f.Apaisada.Checked, f.HojaPreimpresa.Checked, f.MC.Value, f.Puerto.Text)
                                                              ' It opens the ticket layout settings.
                                                              f.BeginInvoke(Sub()
                                                                                f.BotonTicket.PerformClick()
                                                                                f.cmdClose.PerformClick()
                                                                            End Sub)
                                                          End Sub)
            Pantalla.Contestar(Of ConfiguracionTicket)(Sub(t)
                                                           TicketAbierto = True
                                                           t.Close()
                                                       End Sub)
            Menu(Function(p) p.MenuConfiguraciónImpresoras)
            Assert.Equal(String.Join("|", Not Combinado, Combinado, Nombre, Apaisada, Preimpresa, MC, Puerto), Leido)
            Assert.True(TicketAbierto)
            ' The printer name is also stored with SaveSetting under PVentasNet/PV.
            Assert.Equal(Nombre, GetSetting("PVentasNet", "PV", "TicketeraUSB"))
        Finally
            Pantalla.EnUi(Sub()
                              For Each c In Claves
                                  ' The keys are restored on the UI thread, and
                                  ' GuardarConfiguraciones is called only once all of them are
                                  ' back.
                                  MySettings.Default(c) = Antes(c)
                              Next
                              Encriptador.GuardarConfiguraciones()
                          End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub VentasAgrupadasPorArticulo()
        Dim Base = Path.Combine(Pantalla.Arrancar(), "Ventas.mdb")
        ' Both times are 10:00, one today and one yesterday.
        Dim Hoy = Today.ToString("yyyy-MM-dd ") & "10:00:00", Ayer = Today.AddDays(-1).ToString("yyyy-MM-dd ") & "10:00:00"
        ' The placeholders are date, code, units, price, TipoFactura, CodCliente and NroVenta.
        Dim Linea = "INSERT INTO Historico (Fecha, CodBarras, CodSeccion, Descripcion, Unidades, PrecioVenta, TipoFactura, CodOperacion, CodVendedor, CodCliente, NroOrden, NroVenta, NroCaja) VALUES ('{0}','{1}',0,'x',{2},{3},'{4}','+',1,{5},1,{6},1)"
        ' Today, 779 has 2 + 3 − 1 = 4 units and 200 + 300 − 100 = 400; 780 has 9 units and 90.
        ' Yesterday's 50 and the TipoFactura "5" line are left out, so sales 1 and 2 make "Ventas:
        ' 2".
        Ejecutar(Base, "INSERT INTO Rubros (Codigo, Rubro) VALUES (1,'Bebidas')", "INSERT INTO Marcas (Codigo, Marca) VALUES (1,'Acme')",
                 "INSERT INTO Envases (Codigo, Envase) VALUES (1,'Botella')", "INSERT INTO Unidades (Codigo, Unidad) VALUES (1,'lt')",
                 "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, CantidadXUnidad) VALUES ('779',0,1,1,'Agua',1,1,10,1)",
                 "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, CantidadXUnidad) VALUES ('780',0,1,1,'Soda',1,1,5,2)",
                 String.Format(Linea, Hoy, "779", 2, 200, "0", 1, 1), String.Format(Linea, Hoy, "779", 3, 300, "0", 0, 2),
                 String.Format(Linea, Hoy, "779", -1, -100, "0", 0, 2), String.Format(Linea, Hoy, "780", 9, 90, "0", 0, 2),
                 String.Format(Linea, Ayer, "779", 50, 5000, "0", 0, 3), String.Format(Linea, Hoy, "780", 70, 700, "5", 0, 4))
        ' Today's sales, cancelled lines netted, yesterday's and the quote left out; most sold first.
        Menu(Function(p) p.VentasAgrupadasItem)
        ' Quantity and price go through CDec, so the numbers print as 9 and 90 whatever the column
        ' type; the count label text is appended after the rows.
        Dim Grilla = Function(f As VentasAgrupadas) String.Join(" ", f.DataGridVentas.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Codigo").Value & "x" & CDec(r.Cells("Cantidad").Value) & "=" & CDec(r.Cells("Precio").Value))) & " " & f.JrBtnNet4.Texto
        Assert.Equal("780x9=90 779x4=400 Ventas: 2", Pantalla.EnUi(Function() Grilla(MyProject.Forms.VentasAgrupadas)))
        ' One customer's.
        Assert.Equal("779x2=200 Ventas: 1", Pantalla.EnUi(Function()
                                                              Dim f = MyProject.Forms.VentasAgrupadas
                                                              f.Clientes.Text = "1"
                                                              f.Button1.PerformClick()
                                                              Return Grilla(f)
                                                          End Function))
    End Sub

    <Fact>
    Public Sub ImportaArticulosDeUnaBaseMaestra()
        Dim Carpeta = Pantalla.Arrancar()
        Dim Base = Path.Combine(Carpeta, "Ventas.mdb"), Maestra = Path.Combine(Carpeta, "Maestra.mdb")
        ' The master database starts from the program's empty BasesNuevas copy, so it has every
        ' table.
        File.Copy(Path.Combine(Pantalla.CarpetaPrograma, "BasesNuevas", "Ventas.mdb"), Maestra)
        ' Each master article uses section 4, category 5, brand 7, unit 3 and pack 2, with the
        ' price in {2}.
        Dim Articulo = "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, CantidadXUnidad, PrecioFactura, ArticuloActivo) VALUES ('{0}',4,5,7,'{1}',3,2,1,1,{2},1)"
        Ejecutar(Maestra, "INSERT INTO Rubros (Codigo, Rubro) VALUES (5,'Herramientas')", "INSERT INTO Marcas (Codigo, Marca) VALUES (7,'Stanley')",
                 "INSERT INTO Envases (Codigo, Envase) VALUES (2,'Caja')", "INSERT INTO Unidades (Codigo, Unidad) VALUES (3,'u')", "INSERT INTO Secciones (Codigo, Seccion) VALUES (4,'Ferreteria')",
                 String.Format(Articulo, "111", "Martillo", 500), String.Format(Articulo, "222", "Pinza", 300), String.Format(Articulo, "333", "Tenaza", 350))
        ' The shop has the category under another code, and one of the articles.
        Ejecutar(Base, "INSERT INTO Rubros (Codigo, Rubro) VALUES (1,'Herramientas')", String.Format(Articulo, "111", "Martillo", 1))
        Menu(Function(p) p.ToolStripMenuItem7)
        ' The open-file dialog is matched by its title; the path goes into its empty ComboBox, and
        ' then Open is clicked.
        Pantalla.Contestar(Function(f)
                               If f.Text <> "Seleccionar Base de Datos" Then Return False
                               Pantalla.Controles(f).OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = Maestra
                               Pantalla.Controles(f).OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                               Return True
                           End Function)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Dim Listados = Pantalla.EnUi(Function()
                                         Dim f = MyProject.Forms.ImportarArticulos
                                         ' Button10 fills the grid, which is read before Button2
                                         ' and Button9 run the import.
                                         f.Button10.PerformClick()
                                         Dim Lista = String.Join(" ", f.DataGrid1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("CodBarras").Value))
                                         f.Button2.PerformClick()
                                         f.Button9.PerformClick()
                                         Return Lista
                                     End Function)
        ' 111 is not offered, since the shop already has that code.
        Assert.Equal("222 333", Listados)
        Assert.Contains("Articulos importados con Éxito", Pantalla.Mensajes)
        ' Codes follow the shop's tables by name: the category found, the brand and the rest created.
        Assert.Equal("222 Pinza 1 300|333 Tenaza 1 350", Valor(Base, "select group_concat(CodBarras || ' ' || Descripcion || ' ' || CodRubro || ' ' || PrecioFactura, '|') from (select * from Articulos where CodBarras <> '111' order by CodBarras)"))
        ' Stanley was missing in the shop, so it is the only brand and was created by the import.
        Assert.Equal("Stanley", Valor(Base, "select Marca from Marcas"))
    End Sub

    ' Opens Nube > Subir/Bajar with the file name given and presses Subir or Bajar.
    Private Shared Sub Nube(ByVal Nombre As String, ByVal Subir As Boolean)
        Pantalla.Contestar(Of BackUpenlaNube)(Sub(f)
                                                  ' Both name boxes are filled, so the same name
                                                  ' serves for Subir and for Bajar.
                                                  f.nombrearchup.Text = Nombre
                                                  f.nombrearchdown.Text = Nombre
                                                  f.BeginInvoke(Sub()
                                                                    ' The chosen button and then cmdClose are queued to
                                                                    ' run once the form is shown.
                                                                    If Subir Then f.Button1.PerformClick() Else f.Button2.PerformClick()
                                                                    f.cmdClose.PerformClick()
                                                                End Sub)
                                              End Sub)
        Menu(Function(p) p.SubirBajarPrecios)
    End Sub

    ' Local FTP and HTTP servers on a new folder, set as the program's cloud servers; returns the folder.
    Private Function ServidoresDeLaNube() As String
        ' A new folder per call, so servers and tests never share files.
        Dim Carpeta = Path.Combine(Path.GetTempPath(), "pventasnet-nube-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(Carpeta)
        ' pyftpdlib binds to loopback on the port in {0}, allows writing (-w), takes user usuario
        ' with password clave, and serves the folder.
        Dim Ftp = Servidor("-m pyftpdlib -i 127.0.0.1 -p {0} -w -u usuario -P clave -d " & Carpeta)
        ' The HTTP server serves the same folder, so a file sent by FTP can be fetched over HTTP.
        Dim Http = Servidor("-m http.server --bind 127.0.0.1 --directory " & Carpeta & " {0}")
        ' The servers are the program's own settings.
        Pantalla.Contestar(Of ConfiguracionServidor)(Sub(f)
                                                         ' The server fields take host:port.
                                                         f.servidorftp.Text = "127.0.0.1:" & Ftp
                                                         f.usuarioftp.Text = "usuario"
                                                         f.contraseñaftp.Text = "clave"
                                                         f.servidorhttp.Text = "127.0.0.1:" & Http
                                                         f.BeginInvoke(Sub()
                                                                           ' Button3 stores the server settings before the form
                                                                           ' closes.
                                                                           f.Button3.PerformClick()
                                                                           f.cmdClose.PerformClick()
                                                                       End Sub)
                                                     End Sub)
        Menu(Function(p) p.ConfiguraciónServidorToolStripMenuItem)
        Return Carpeta
    End Function

    <Fact>
    Public Sub ArticulosYPreciosSubenYBajanDeLaNube()
        Dim Base = Path.Combine(Pantalla.Arrancar(), "Ventas.mdb")
        Dim Carpeta = ServidoresDeLaNube()
        Ejecutar(Base, "INSERT INTO Rubros (Codigo, Rubro) VALUES (1,'Bebidas')", "INSERT INTO Marcas (Codigo, Marca) VALUES (1,'Acme')",
                 "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, CantidadXUnidad, PrecioFactura) VALUES ('779',0,1,1,'Agua',0,0,10,1,123)")
        ' Archivo is where the upload of Nombre lands in the servers' folder, with .mdb added.
        Dim Nombre = "precios-" & Guid.NewGuid().ToString("N").Substring(0, 6), Archivo = Path.Combine(Carpeta, Nombre & ".mdb")
        ' Nothing on the server yet: nothing to fetch.
        Nube(Nombre, False)
        Assert.Contains("¡No se encontró el archivo!", Pantalla.Mensajes)
        Nube(Nombre, True)
        ' The uploaded file is read straight from the server folder.
        Assert.Equal("Agua", Valor(Archivo, "select Descripcion from Articulos"))
        ' Sent again: the file is on the server, so it asks first, showing the file's date; No keeps it.
        Ejecutar(Base, "UPDATE Articulos SET PrecioFactura = 1, Descripcion = 'Cambiada'")
        ' The No answer is registered before the upload that asks whether to replace the file.
        Pantalla.ContestarMensaje(DialogResult.No)
        Nube(Nombre, True)
        Assert.Contains(Pantalla.Mensajes, Function(m) m.StartsWith("El archivo ya existe. Fecha del Archivo en Servidor: "))
        ' Fetched back: the articles and prices of the cloud replace the local ones.
        Nube(Nombre, False)
        ' The fetch brings back "Agua 123", so the No kept the first upload, and the download
        ' replaced the local change.
        Assert.Equal("Agua 123", Valor(Base, "select Descripcion || ' ' || PrecioFactura from Articulos"))
    End Sub

    <Fact>
    Public Sub BackUpDeLaNubeRestauraLaUnicaBase()
        Dim Datos = Pantalla.Arrancar()
        Dim Base = Path.Combine(Datos, "Ventas.mdb")
        ' The folder it returns is not needed here; only the server settings matter.
        ServidoresDeLaNube()
        Dim Nombre = "backup-" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' Nube > Back Up de Seguridad en la Nube, Subir or Descargar y Restaurar (its questions answered OK).
        Dim BackUp = Sub(Boton As Func(Of BackUpenlaNube2, Button))
                         Pantalla.Contestar(Of BackUpenlaNube2)(Sub(f)
                                                                    f.nombrearchup.Text = Nombre
                                                                    f.nombrearchdown.Text = Nombre
                                                                    f.BeginInvoke(Sub()
                                                                                      Boton(f).PerformClick()
                                                                                      f.cmdClose.PerformClick()
                                                                                  End Sub)
                                                                End Sub)
                         Menu(Function(p) p.Backupnube)
                     End Sub
        Ejecutar(Base, "INSERT INTO Rubros (Codigo, Rubro) VALUES (1,'Subido')")
        ' Button1 uploads while the category reads "Subido"; the local change made before Button2
        ' restores must then be undone.
        BackUp(Function(f) f.Button1)
        Ejecutar(Base, "UPDATE Rubros SET Rubro = 'Cambiado'")
        BackUp(Function(f) f.Button2)
        ' The copy from the cloud replaced Ventas.mdb itself: no second file beside it.
        Assert.Equal({"Ventas.mdb"}, Directory.GetFiles(Datos).Select(Function(a) Path.GetFileName(a)).Where(Function(a) a.ToLowerInvariant() = "ventas.mdb"))
        Assert.Equal("Subido", Valor(Base, "select Rubro from Rubros"))
    End Sub

    <Fact>
    Public Sub BackUpDeLaNubeSinCopiaEnElServidorNoRestaura()
        Dim Base = Path.Combine(Pantalla.Arrancar(), "Ventas.mdb")
        ServidoresDeLaNube()
        Ejecutar(Base, "INSERT INTO Rubros (Codigo, Rubro) VALUES (1,'Local')")
        ' Descargar y Restaurar a name never sent: nothing is restored, nor said to be.
        Pantalla.Contestar(Of BackUpenlaNube2)(Sub(f)
                                                   ' A random name that was never uploaded.
                                                   f.nombrearchdown.Text = "ninguna-" & Guid.NewGuid().ToString("N").Substring(0, 6)
                                                   f.BeginInvoke(Sub()
                                                                     f.Button2.PerformClick()
                                                                     f.cmdClose.PerformClick()
                                                                 End Sub)
                                               End Sub)
        Menu(Function(p) p.Backupnube)
        Assert.Contains("¡No se encontró el archivo!", Pantalla.Mensajes)
        ' No restart message appears, since nothing was restored.
        Assert.DoesNotContain("Reinicie el Sistema para actualizar los datos", Pantalla.Mensajes)
        Assert.Equal("Local", Valor(Base, "select Rubro from Rubros"))
        ' The closed dialog keeps this test's data folder: it goes with the test.
        Pantalla.EnUi(Sub() MyProject.Forms.BackUpenlaNube2 = Nothing)
    End Sub

End Class
