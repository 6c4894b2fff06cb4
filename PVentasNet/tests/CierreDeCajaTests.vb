Imports System.IO
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' Ventas > Cierre de Caja: the day of a till (opened with Inicio Caja, a cash sale, a withdrawal
''' with Extracciones de Caja) is totalled, closed and printed; the other till screens then see it
''' closed.
''' </summary>
Public Class CierreDeCajaTests
    Implements IDisposable

    ''' <summary>
    ''' Holds the value Pantalla.Arrancar returns; every TablasDePrueba call in this class passes it
    ''' on, so the SQL here reaches the databases of the program that was started.
    ''' </summary>
    Private ReadOnly Carpeta As String

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so each test starts the program afresh here and
    ''' Dispose tears it down afterwards.
    ''' </summary>
    Public Sub New()
        Carpeta = Pantalla.Arrancar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Besides closing the program, this puts MonoUsuario back to True, because two tests
        ' switch it to False and later tests rely on single-user mode.
        Pantalla.Cerrar()
        MySettings.Default.MonoUsuario = True
    End Sub

    ''' <summary>
    ''' Statements run one by one in the order given. Venta and CajaAbierta depend on this to write
    ''' several rows.
    ''' </summary>
    Private Sub Ejecutar(ParamArray SQL() As String)
        For Each Texto In SQL
            TablasDePrueba.Ejecutar(Carpeta, Texto)
        Next
    End Sub

    Private Function Leer(SQL As String) As String
        ' Convert.ToString turns a null result into an empty string and a count into plain text
        ' such as "0", which is how the assertions compare them.
        Return Convert.ToString(TablasDePrueba.Leer(Carpeta, SQL))
    End Function

    ''' <summary>A sale as the sales screens write it: its payment row and one line per article.</summary>
    Private Sub Venta(Numero As Integer, Vendedor As Integer, Total As Decimal, TipoPago As Integer, Pago As Decimal, Fecha As Date)
        ' Fecha is written as quoted text in the same yyyy-MM-dd HH:mm:ss form the other rows use.
        Dim Cuando = "'" & Fecha.ToString("yyyy-MM-dd HH:mm:ss") & "'"
        ' InvariantCulture keeps a dot as the decimal point inside the SQL, even though the
        ' screens show amounts with a comma, as in "150,00".
        Dim Importe = Total.ToString(Globalization.CultureInfo.InvariantCulture)
        ' The change is what was paid minus the total. For example, 200 paid on 121 gives 79.
        Dim Vuelto = (Pago - Total).ToString(Globalization.CultureInfo.InvariantCulture)
        ' The Pagos row carries customer 0, one article and till 1. The Historico line repeats the
        ' total as the price of a single unit of the fixed code '7790001'.
        Ejecutar("INSERT INTO Pagos (CodVenta, Fecha, Venta, Recargo, Bonificacion, DevEnvases, TotalVenta, CodTipoPago, Pago, Vuelto, CodCliente, CantArticulos, NroCaja, CodVendedor, NroTicket, CodTipoFactura, Observaciones) " &
                 "VALUES (" & Numero & ", " & Cuando & ", " & Importe & ", 0, 0, 0, " & Importe & ", " & TipoPago & ", " & Pago.ToString(Globalization.CultureInfo.InvariantCulture) & ", " & Vuelto & ", 0, 1, 1, " & Vendedor & ", '', 0, '')",
                 "INSERT INTO Historico (Fecha, CodBarras, PrecioVenta, TasaIVA, TipoFactura, NroCaja, CodVendedor, NroVenta, Unidades) VALUES (" & Cuando & ", '7790001', " & Importe & ", 21, '0', 1, " & Vendedor & ", " & Numero & ", 1)")
    End Sub

    Private Function Pesos(Importe As Decimal) As String
        ' The "C" format with InicioCarga.D decimals yields text that the tests compare against
        ' the till labels, so expected and shown amounts are formatted the same way.
        Return Format(Importe, "C" & InicioCarga.D)
    End Function

    ''' <summary>Opens a till dialog from its menu item as the user does; the dialog stays open for the test.</summary>
    Private Function Dialogo(Of T As Form)(Menu As Func(Of Principal, ToolStripMenuItem)) As T
        ' The dialog before must have been closed by its own buttons.
        Pantalla.Esperar(Function() Not Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Modal))
        ' The click is queued with BeginInvoke because the menu item may show a modal dialog. A
        ' direct call inside EnUi would not return until that dialog closed.
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.BeginInvoke(New MethodInvoker(Sub() Menu(MyProject.Forms.Principal).PerformClick())))
        ' The dialog counts as open only once a visible form of type T exists. The first such form
        ' is then handed back.
        Pantalla.Esperar(Function() Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible))
        Return Pantalla.EnUi(Function() Application.OpenForms.OfType(Of T)().First())
    End Function

    Private Function AbrirCierre() As CierreDeCaja
        ' Unlike Dialogo, this clicks directly and then takes the default CierreDeCaja instance
        ' from My.Forms. The click must return before that instance can be read.
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.MenuCierreDeCaja.PerformClick())
        Return Pantalla.EnUi(Function() MyProject.Forms.CierreDeCaja)
    End Function

    ''' <summary>
    ''' This test drives a whole day through the real dialogs in order: opening with 100, a sale, a
    ''' withdrawal of 20, and then the close.
    ''' </summary>
    <Fact>
    Public Sub AperturaVentaExtraccionYCierre()
        ' Inicio Caja: the seller step (none in single-user mode) enables saving the amount.
        Dim Inicio = Dialogo(Of InicioCaja)(Function(p) p.MenuInicioCaja)
        ' The Yes answer is registered before the clicks so the question raised during them gets
        ' answered.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Inicio.JRBtnNet4.PerformClick()
                          Inicio.MontoInicial.Text = "100"
                          Inicio.cmdUpdate.PerformClick()
                          ' Closing with cmdCancelar is needed because the next Dialogo call waits
                          ' until no modal form is left open.
                          Inicio.cmdCancelar.PerformClick()
                      End Sub)
        ' A sale of 121 (21 of VAT) paid with 200 in cash.
        Venta(1, 0, 121D, 1, 200D, Now)
        Dim Extraccion = Dialogo(Of ExtraccionDeCaja)(Function(p) p.MenuExtraccionesCaja)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Assert.Equal("Estado : Iniciado", Extraccion.JrBtnNet18.Texto)
                          Extraccion.JRBtnNet4.PerformClick()
                          Extraccion.Motivo.Text = "Proveedor"
                          Extraccion.Monto.Text = "20"
                          Extraccion.cmdUpdate.PerformClick()
                          Extraccion.cmdCancelar.PerformClick()
                      End Sub)
        ' Opening is stored as CodMovimiento 0 and a withdrawal as 1. The close later adds 2.
        Assert.Equal("0:100|1:20", Leer("SELECT group_concat(CodMovimiento||':'||Importe, '|') FROM (SELECT * FROM CajaDiaria ORDER BY CodMovimiento)"))

        Dim C = AbrirCierre()
        Pantalla.EnUi(Sub()
                          Assert.Equal("Estado : Iniciado", C.JrBtnNet18.Texto)
                          ' The cash total is 100 opening + 121 sale − 20 withdrawal = 201. The
                          ' 121 splits into 100 net and 21 of VAT at 21 %.
                          Assert.Equal({"1", Pesos(121), "1", Pesos(121), Pesos(21), Pesos(100), "1", Pesos(20), Pesos(201)},
                                       {C.JrBtnNet42.Texto, C.JrBtnNet39.Texto, C.JrBtnNet33.Texto, C.JrBtnNet32.Texto, C.JrBtnNet46.Texto, C.JrBtnNet37.Texto, C.JrBtnNet3.Texto, C.JrBtnNet2.Texto, C.JrBtnNet36.Texto})
                          ' Closing waits for the seller step.
                          Assert.False(C.cmdUpdate.Enabled)
                          C.JRBtnNet4.PerformClick()
                          ' The amount left is 201 − 150 = 51.
                          C.Monto.Text = "150"
                          ' What stays in the till follows the amount typed.
                          Assert.Equal(Pesos(51), C.JrBtnNet11.Texto)
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          ' This is answered by the Yes queued just before it. Afterwards
                          ' cmdUpdate stays disabled, so the same day cannot be closed twice.
                          C.cmdUpdate.PerformClick()
                          Assert.Equal("Estado : Cerrado", C.JrBtnNet18.Texto)
                          Assert.Equal({"1", Pesos(201), Pesos(150), Pesos(51)}, {C.JrBtnNet15.Texto, C.JrBtnNet36.Texto, C.JrBtnNet38.Texto, C.JrBtnNet11.Texto})
                          Assert.False(C.cmdUpdate.Enabled)
                      End Sub)
        Assert.Contains("Se ha cerrado la Caja", Pantalla.Mensajes)
        ' The closing row stores the amount typed, 150, under employee 0, which is the code
        ' single-user mode uses.
        Assert.Equal("Cierre Caja|0|150", Leer("SELECT Motivo||'|'||CodEmpleado||'|'||Importe FROM CajaDiaria WHERE CodMovimiento=2 AND NroCaja=1"))

        ' The other till screens see it closed, and a withdrawal is refused.
        Inicio = Dialogo(Of InicioCaja)(Function(p) p.MenuInicioCaja)
        Assert.Equal("Estado : Cerrado", Pantalla.EnUi(Function() Inicio.JrBtnNet18.Texto))
        ' Button5 closes Inicio Caja so the next Dialogo call can proceed.
        Pantalla.EnUi(Sub() Inicio.Button5.PerformClick())
        Extraccion = Dialogo(Of ExtraccionDeCaja)(Function(p) p.MenuExtraccionesCaja)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Assert.Equal("Estado : Cerrado", Extraccion.JrBtnNet18.Texto)
                          Extraccion.JRBtnNet4.PerformClick()
                          Extraccion.Monto.Text = "5"
                          Extraccion.cmdUpdate.PerformClick()
                          Extraccion.Button5.PerformClick()
                      End Sub)
        Assert.Contains("La caja esta cerrada", Pantalla.Mensajes)
        ' Still one withdrawal row, so the refused attempt wrote nothing.
        Assert.Equal("1", Leer("SELECT count(*) FROM CajaDiaria WHERE CodMovimiento=1"))
    End Sub

    <Fact>
    Public Sub OtroVendedorConContraseñaErroneaNoGuardaLaExtraccion()
        ' Several-seller mode makes each till dialog ask for a seller and a login. Dispose
        ' restores the setting afterwards.
        MySettings.Default.MonoUsuario = False
        Ejecutar("INSERT INTO Vendedores (Codigo, Nombre, Apellido, Contraseña) VALUES (1, 'Ana', 'Paz', 'pw'), (2, 'Luis', 'Sosa', 'x')")
        CajaAbierta(1)
        Dim Extraccion = Dialogo(Of ExtraccionDeCaja)(Function(p) p.MenuExtraccionesCaja)
        ' Ana logs in, then Luis is chosen and Ana's password given for him.
        For Each Apellido In {"Paz", "Sosa"}
            ABMTests.Elegir(Apellido)
            Pantalla.Contestar(Of LoginForm)(Sub(l)
                                                 l.PasswordTextBox.Text = "pw"
                                                 l.OK.PerformClick()
                                             End Sub)
            Pantalla.EnUi(Sub() Extraccion.JRBtnNet4.PerformClick())
        Next
        Assert.Contains("¡Contraseña Erronea intente de nuevo!", Pantalla.Mensajes)
        ' Because the last login failed, saving stays disabled even though Ana had logged in
        ' before.
        Assert.False(Pantalla.EnUi(Function() Extraccion.cmdUpdate.Enabled))
    End Sub

    ''' <summary>An open till as Inicio Caja and Extracciones de Caja write it: 100 to start, 20 taken out.</summary>
    Private Sub CajaAbierta(Optional Vendedor As Integer = 0)
        ' The rows are dated two seconds and one second ago, so they come before a sale stamped
        ' Now. The last column is CodMovimiento (0 for opening, 1 for withdrawal). The default
        ' seller 0 matches single-user mode.
        Ejecutar("INSERT INTO CajaDiaria VALUES ('" & Now.AddSeconds(-2).ToString("yyyy-MM-dd HH:mm:ss") & "', 1, 'Inicio Caja', " & Vendedor & ", 100, 0)",
                 "INSERT INTO CajaDiaria VALUES ('" & Now.AddSeconds(-1).ToString("yyyy-MM-dd HH:mm:ss") & "', 1, 'Proveedor', " & Vendedor & ", 20, 1)")
    End Sub

    <Fact>
    Public Sub ElInformeSeVeYSeImprimeEnLaImpresoraPdf()
        CajaAbierta()
        Venta(1, 0, 121D, 1, 200D, Now)
        ' Only PDF files written from this moment on are read, so reports left by earlier runs are
        ' ignored.
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Dim C = AbrirCierre()
        ' Vista Previa draws the report in the preview window.
        Dim Vista As Boolean = False
        Pantalla.Contestar(Of PrintPreviewDialog)(Sub(p)
                                                      ' Vista becomes True only when the preview shows the
                                                      ' form's own ImprimirInforme document.
                                                      Vista = p.Document Is C.ImprimirInforme
                                                      p.Close()
                                                  End Sub)
        Pantalla.EnUi(Sub() C.Button8.PerformClick())
        Assert.True(Vista)
        ' Imprimir: the print dialog offers the default printer, the PDF queue, and OK prints.
        Pantalla.Contestar(Function(f As Form)
                               ' Only dialogs from the Windows Forms assembly that have an
                               ' AcceptButton, such as the print dialog, are accepted. Any other
                               ' form returns False and is left alone.
                               If f.GetType().Assembly IsNot GetType(Form).Assembly OrElse f.AcceptButton Is Nothing Then Return False
                               f.AcceptButton.PerformClick()
                               Return True
                           End Function)
        Pantalla.EnUi(Sub() C.Button1.PerformClick())
        ' cups-pdf writes into PDF in the user's home; the report is the file that holds these totals.
        Dim Usuario = File.ReadAllLines("/etc/passwd").First(Function(l) l.StartsWith(Environment.UserName & ":")).Split(":"c)(5)
        Dim Texto As String = ""
        Dim Limite = DateTime.Now.AddSeconds(30)
        ' AndAlso binds tighter than OrElse. The loop therefore stops once a text holds both the
        ' title and Pesos(201), or after 30 seconds, polling every 300 ms because the file appears
        ' some time after the click.
        Do Until Texto.Contains("Cierre de Caja N° 1") AndAlso Texto.Contains(Pesos(201)) OrElse DateTime.Now > Limite
            Threading.Thread.Sleep(300)
            ' The text of every new PDF is joined, since more than one file may have been written
            ' since Desde.
            Texto = String.Join(vbLf, New DirectoryInfo(Path.Combine(Usuario, "PDF")).GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= Desde).Select(Function(f) TextoDePdf(f.FullName)))
        Loop
        Assert.Contains("Estado : Iniciado", Texto)
        ' After a timeout these checks still run, so a missing report fails here with the text
        ' that was found.
        For Each Importe In {Pesos(121), Pesos(21), Pesos(100), Pesos(20), Pesos(201)}
            Assert.Contains(Importe, Texto)
        Next
    End Sub

    <Fact>
    Public Sub ListadoDeMovimientosYBajaDeUnaExtraccion()
        CajaAbierta()
        Dim C = AbrirCierre()
        ' 100 opening − 20 withdrawn = 80.
        Assert.Equal(Pesos(80), Pantalla.EnUi(Function() C.JrBtnNet36.Texto))
        ' The list shows the till's movements; deleting the withdrawal there changes the totals.
        Dim Filas As Integer
        Pantalla.Contestar(Of VisorMovimientos)(Sub(v)
                                                    Filas = v.DataGridView1.RowCount
                                                    ' The first visible cell is chosen because Windows
                                                    ' Forms refuses a hidden cell as CurrentCell.
                                                    v.DataGridView1.CurrentCell = v.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells("CodMovimiento").Value) = 1).Cells.Cast(Of DataGridViewCell)().First(Function(Celda) Celda.Visible)
                                                    ' The delete is queued so it runs after this handler
                                                    ' returns, once the viewer is fully shown. Its
                                                    ' confirmation is taken by the Yes registered below.
                                                    v.BeginInvoke(New MethodInvoker(Sub()
                                                                                        v.Button2.PerformClick()
                                                                                        v.Close()
                                                                                    End Sub))
                                                End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() C.Button6.PerformClick())
        ' Two rows: the opening and the withdrawal.
        Assert.Equal(2, Filas)
        Assert.Equal("0", Leer("SELECT count(*) FROM CajaDiaria WHERE CodMovimiento=1"))
        ' With the withdrawal gone, there are no withdrawals and the total is back to 100.
        Assert.Equal({"0", Pesos(100)}, Pantalla.EnUi(Function() {C.JrBtnNet3.Texto, C.JrBtnNet36.Texto}))
    End Sub

    <Fact>
    Public Sub BajaDeUnMovimientoQueCompartePuestoYHora()
        CajaAbierta()
        ' Two withdrawals saved in the same second: only the one chosen is deleted.
        Dim Cuando = Now.ToString("yyyy-MM-dd HH:mm:ss")
        ' Both rows share date, till and CodMovimiento and differ only in Motivo and amount, so
        ' the delete has to single out the chosen row by more than date and till.
        Ejecutar("INSERT INTO CajaDiaria VALUES ('" & Cuando & "', 1, 'Flete', 0, 5, 1)", "INSERT INTO CajaDiaria VALUES ('" & Cuando & "', 1, 'Envases', 0, 7, 1)")
        Dim C = AbrirCierre()
        Pantalla.Contestar(Of VisorMovimientos)(Sub(v)
                                                    v.DataGridView1.CurrentCell = v.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("Motivo").Value) = "Flete").Cells.Cast(Of DataGridViewCell)().First(Function(Celda) Celda.Visible)
                                                    v.BeginInvoke(New MethodInvoker(Sub()
                                                                                        v.Button2.PerformClick()
                                                                                        v.Close()
                                                                                    End Sub))
                                                End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() C.Button6.PerformClick())
        ' Only Envases remains among the rows with that date.
        Assert.Equal("Envases", Leer("SELECT group_concat(Motivo) FROM CajaDiaria WHERE Fecha='" & Cuando & "'"))
    End Sub

    <Fact>
    Public Sub UnMontoNoNumericoOVacioSeRechaza()
        CajaAbierta()
        Dim C = AbrirCierre()
        Pantalla.EnUi(Sub()
                          C.JRBtnNet4.PerformClick()
                          C.Monto.Text = "15a"
                          ' The non-digit character is dropped as soon as the text changes.
                          Assert.Equal("15", C.Monto.Text)
                          C.Monto.Text = ""
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() C.cmdUpdate.PerformClick())
        Assert.Contains("Agregue el monto a retirar", Pantalla.Mensajes)
        ' No closing row is written and the state stays as it was.
        Assert.Equal("0", Leer("SELECT count(*) FROM CajaDiaria WHERE CodMovimiento=2"))
        Assert.Equal("Estado : Iniciado", Pantalla.EnUi(Function() C.JrBtnNet18.Texto))
    End Sub

    <Fact>
    Public Sub ConVariosVendedoresSeCierraLaCajaDeUno()
        MySettings.Default.MonoUsuario = False
        Ejecutar("INSERT INTO Vendedores (Codigo, Nombre, Apellido, Contraseña) VALUES (1, 'Ana', 'Paz', 'pw'), (2, 'Luis', 'Sosa', 'x')")
        CajaAbierta(1)
        ' Ana's sale of 10 is paid with type 1. Luis's sale of 30 is paid with type 3.
        Venta(1, 1, 10D, 1, 10D, Now)
        Venta(2, 2, 30D, 3, 30D, Now)
        Dim C = AbrirCierre()
        ' Before a seller is chosen the totals cover the whole till.
        Assert.Equal({"2", Pesos(10), Pesos(30)}, Pantalla.EnUi(Function() {C.JrBtnNet42.Texto, C.JrBtnNet32.Texto, C.JrBtnNet5.Texto}))
        ABMTests.Elegir("Paz")
        Pantalla.Contestar(Of LoginForm)(Sub(l)
                                             l.PasswordTextBox.Text = "pw"
                                             l.OK.PerformClick()
                                         End Sub)
        Pantalla.EnUi(Sub()
                          C.JRBtnNet4.PerformClick()
                          Assert.Contains("1 Ana", C.JRBtnNet4.Texto)
                          ' Once Ana is chosen, only her sale remains: one sale, 10, nothing of
                          ' type 3, and cash of 100 − 20 + 10 = 90.
                          Assert.Equal({"1", Pesos(10), Pesos(0), Pesos(90)}, {C.JrBtnNet42.Texto, C.JrBtnNet32.Texto, C.JrBtnNet5.Texto, C.JrBtnNet36.Texto})
                          C.Monto.Text = "90"
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() C.cmdUpdate.PerformClick())
        ' The closing row belongs to Ana (1) and holds the 90 typed.
        Assert.Equal("1|90", Leer("SELECT CodEmpleado||'|'||Importe FROM CajaDiaria WHERE CodMovimiento=2"))
    End Sub
End Class
