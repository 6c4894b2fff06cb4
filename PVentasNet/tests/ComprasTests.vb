Imports System.IO
Imports System.Reflection
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' The purchase jobs from the Compras menu: entering a purchase and paying it, the supplier
''' debts and payments, the purchased items and the orders to suppliers.
''' </summary>
Public Class ComprasTests
    Implements IDisposable

    ''' <summary>
    ''' Folder of the test databases returned by Pantalla.Arrancar, which Ejecutar and Valor pass to
    ''' TablasDePrueba; it is set only in ArrancarConArticulos, so every test calls that first.
    ''' </summary>
    Private Carpeta As String

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test and disposes it afterwards, so the
    ''' program's screen is closed once per test, pass or fail.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Pantalla.Cerrar()
    End Sub

    ''' <summary>
    ''' Runs a statement against the databases in Carpeta. The SQL uses SQLite syntax (||,
    ''' group_concat, ifnull, substr), which is what the database takes.
    ''' </summary>
    Private Sub Ejecutar(ByVal SQL As String)
        TablasDePrueba.Ejecutar(Carpeta, SQL)
    End Sub

    ''' <summary>
    ''' Reads one value from the databases in Carpeta. Counts come back as Long and concatenations
    ''' as strings, which is why the assertions compare with 2L or with "a|b" texts.
    ''' </summary>
    Private Function Valor(ByVal SQL As String) As Object
        Return TablasDePrueba.Leer(Carpeta, SQL)
    End Function

    ' Starts the program on fresh databases holding two articles of one supplier.
    Private Sub ArrancarConArticulos()
        ' Starts the program on new databases and keeps their folder, so the inserts below land in
        ' an empty store.
        Carpeta = Pantalla.Arrancar()
        ' Documents go to the page printer, the default queue, as Configuración Impresoras leaves it.
        Global.PVentasNet.My.MySettings.Default.PuertoUSB = True
        ' Portrait page output, so the printed text comes out in an order that TextoImpreso can
        ' match.
        Global.PVentasNet.My.MySettings.Default.Apaisada = False
        Global.PVentasNet.My.MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
        ' The regional names and the document prefix as the program ships them.
        Global.PVentasNet.My.MySettings.Default.IVA = "IVA"
        Global.PVentasNet.My.MySettings.Default.IT = "CUIT"
        Global.PVentasNet.My.MySettings.Default.NCF = "0000"
        ' Each lookup table gets code 1 and nothing else, and both articles point at those codes.
        ' The printed order lines ("almacen marca azucar caja 1000 gr") are built from these
        ' names.
        Ejecutar("INSERT INTO Rubros (Codigo, Rubro) VALUES (1, 'Almacen')")
        Ejecutar("INSERT INTO Marcas (Codigo, Marca) VALUES (1, 'Marca')")
        Ejecutar("INSERT INTO Envases (Codigo, Envase) VALUES (1, 'Caja')")
        Ejecutar("INSERT INTO Unidades (Codigo, Unidad) VALUES (1, 'gr')")
        Ejecutar("INSERT INTO Secciones (Codigo, Seccion) VALUES (1, 'General')")
        ' ConfigComercio is filled by position, so the values must follow its column order. The
        ' shop name and address are what the printed documents show in their heading.
        Ejecutar("INSERT INTO ConfigComercio VALUES ('Almacen Sur', 'Mitre 1', 'Rosario', 'Santa Fe', '2000', '4400', 1, '30-1', '11', 'a@b.ar', '1', '24')")
        ' Supplier 7 starts with a balance of 100. The tests count from it: 100 + 28 = 128, 100 +
        ' 20 = 120, 100 - 27,50 = 72,50.
        Ejecutar("INSERT INTO Proveedores VALUES (7, 'Distribuidora', 'Juan', 'Calle 2', 'Rosario', 'Santa Fe', '4401', 1, '20-1', 1, 100, '2024-01-01 00:00:00', 'd@e.ar', '')")
        ' Yerba: stock 5 under a minimum of 10, cost 10, 50 % profit, price 15. It is the one
        ' article that the minimum-stock filter of Pedidos keeps.
        Ejecutar("INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, StockMinimo, StockPedido, Costo, CantidadXUnidad, Utilidades, PrecioFactura, IVA, CodProveedor) VALUES ('1001', 1, 1, 1, 'Yerba', 1, 1, 5, 10, 20, 10, '500', 50, 15, 21, 7)")
        ' Azucar: stock 30 over its minimum, cost 4, 25 % profit, price 5. Updating costs on it
        ' must give 4 × 1,25 = 5.
        Ejecutar("INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, StockMinimo, StockPedido, Costo, CantidadXUnidad, Utilidades, PrecioFactura, IVA, CodProveedor) VALUES ('1002', 1, 1, 1, 'Azucar', 1, 1, 30, 10, 20, 4, '1000', 25, 5, 21, 7)")
    End Sub

    ' Raises a key press on a control, as typing it does.
    Private Sub Pulsar(ByVal Control As Control, ByVal Tecla As Char)
        ' OnKeyPress is protected, so it is reached through reflection; this runs the control's
        ' KeyPress handlers synchronously. Callers must already be on the UI thread, which is why
        ' every use sits inside Pantalla.EnUi.
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Control, {New KeyPressEventArgs(Tecla)})
    End Sub

    Private Sub Tecla(ByVal Control As Control, ByVal Codigo As Keys)
        ' Same as Pulsar for OnKeyDown, which is where the forms read function keys such as F3, F5
        ' and F9.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Control, {New KeyEventArgs(Codigo)})
    End Sub

    ' Opens Compras from the menu.
    Private Function AbrirCompras() As CajaCompras
        ' The click and the read both run on the UI thread. My.Forms hands back the default
        ' instance that the menu item just showed.
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.ComprasToolStripMenuItem.PerformClick())
        Return Pantalla.EnUi(Function() MyProject.Forms.CajaCompras)
    End Function

    ' Enters a purchase line: code, quantity, percentage and expiry date.
    Private Sub Linea(ByVal Caja As CajaCompras, ByVal Codigo As String, ByVal Cantidad As String, Optional ByVal Porcentaje As String = "100", Optional ByVal Caducidad As String = "")
        ' The expiry and the percentage are filled before the code is entered, so they are already
        ' in place when the line is built. Enter on BuffPrecio is the step that adds the row to
        ' Compras.
        Pantalla.EnUi(Sub()
                          Caja.FechaCaducidad.Text = Caducidad
                          Caja.Porcentaje.Text = Porcentaje
                          Caja.CodigoBarras.Text = Codigo
                          Pulsar(Caja.CodigoBarras, ChrW(13))
                          Caja.BuffCantidad.Text = Cantidad
                          Pulsar(Caja.BuffCantidad, ChrW(13))
                          Pulsar(Caja.BuffPrecio, ChrW(13))
                      End Sub)
    End Sub

    <Fact>
    Public Sub CompraPagadaEnCuentaCorrienteDelProveedor()
        ArrancarConArticulos()
        ' Purchase counter set to 41. The purchase is stored as 41, and the counter then moves on
        ' to 42.
        Ejecutar("UPDATE ConfiguracionCaja SET NroCompra=41")
        Dim Caja = AbrirCompras()
        ' One second of margin, so that TextoImpreso finds documents printed from here on, even if
        ' the clock ticks between calls.
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.EnUi(Sub()
                          ' Stock and cost updating are on and indirect stock is off, so the
                          ' purchase must change Stock, Costo and PrecioFactura directly.
                          Caja.ActualizarStock.Checked = True
                          Caja.ActualizarCostosyPrecios.Checked = True
                          Caja.StockIndirecto.Checked = False
                          ' F3: print the purchase document.
                          Tecla(Caja, Keys.F3)
                          ' Two of the first article at a new cost of 12, then one of the second.
                          Caja.CodigoBarras.Text = "1001"
                          ' The new unit cost is typed after the code has filled the line and
                          ' before the quantity. The line is 2 × 12 = 24.
                          Pulsar(Caja.CodigoBarras, ChrW(13))
                          Caja.BuffPrecioUnidad.Text = "12"
                          Pulsar(Caja.BuffPrecioUnidad, ChrW(13))
                          Caja.BuffCantidad.Text = "2"
                          Pulsar(Caja.BuffCantidad, ChrW(13))
                          Pulsar(Caja.BuffPrecio, ChrW(13))
                          Caja.CodigoBarras.Text = "1002"
                          ' No quantity or cost is typed for 1002, so the line takes 1 unit at its
                          ' stored cost of 4. The total is 24 + 4 = 28.
                          Pulsar(Caja.CodigoBarras, ChrW(13))
                          Pulsar(Caja.BuffPrecio, ChrW(13))
                      End Sub)
        ' The open purchase lives in the Compras table as one row per line until it is paid.
        Assert.Equal(2L, Valor("select count(*) from Compras"))
        Assert.Equal("Total: " & Format(28, "C2"), Pantalla.EnUi(Function() Caja.JRBtnNet6.Texto))
        ' F9: the whole amount to the supplier's account.
        Pantalla.Contestar(Of ItemSel)(Sub(s)
                                           s.DataGrid1.CurrentCell = s.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "Cuenta Corriente").Cells(0)
                                           Tecla(s.DataGrid1, Keys.Return)
                                       End Sub)
        ' The payment dialog is driven after the answer returns, so that its own dialogs get answered.
        Pantalla.Contestar(Of PagoCompras)(Sub(p) p.BeginInvoke(New Action(Sub()
                                                                              ' Half a sheet: Mono draws text lower than boxes on the page, so a full sheet loses its foot.
                                                                              p.MediaHoja.Checked = True
                                                                              ' Enter on TextBox1 and the supplier code 7 in
                                                                              ' TextBox4 come before F9, which confirms the
                                                                              ' payment.
                                                                              p.JrBtnNet2.PerformClick()
                                                                              Pulsar(p.TextBox1, ChrW(13))
                                                                              p.TextBox4.Text = "7"
                                                                              Pulsar(p.TextBox4, ChrW(13))
                                                                              Tecla(p, Keys.F9)
                                                                          End Sub)))
        ' F9 on the purchase opens the chain of dialogs that the handlers above answer. When it
        ' returns the purchase is saved.
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F9))
        ' The only message box is the notice about adding cash box 1; any other box would mean the
        ' payment hit an error.
        Assert.Equal({"Se agregará a la base de datos la caja nº 1"}, Pantalla.Mensajes.ToArray())
        ' Paying empties the working Compras table.
        Assert.Equal(0L, Valor("select count(*) from Compras"))
        ' Type 2 is the account. All 28 is paid, and CantArticulos is 2 + 1 = 3.
        Assert.Equal("41|28|28|2|28|7|3.0", Valor("select CodCompra||'|'||Compra||'|'||TotalCompra||'|'||CodTipoPago||'|'||Pago||'|'||CodProveedor||'|'||CantArticulos from PagosProveedores"))
        ' The history keeps each line with its purchase number 41: Yerba 2 × 12 = 24 and Azucar 1
        ' × 4 = 4.
        Assert.Equal("1001|2.0|24|7|41;1002|1.0|4|7|41", Valor("select group_concat(CodBarras||'|'||Unidades||'|'||PrecioCompra||'|'||CodProveedor||'|'||NroCompra, ';') from HistoricoCompras"))
        ' 100 + 28 on account = 128.
        Assert.Equal(128D, CDec(Valor("select Saldo from Proveedores")))
        ' Yerba stock 5 + 2 = 7, cost 12, price 12 × 1,5 = 18. Azucar stock 30 + 1 = 31, cost 4,
        ' price 4 × 1,25 = 5.
        Assert.Equal("7.0|12|18;31.0|4|5", Valor("select group_concat(Stock||'|'||Costo||'|'||PrecioFactura, ';') from Articulos"))
        ' The counter moves past the saved purchase, and the label shows the next number with six
        ' digits.
        Assert.Equal(42L, Valor("select NroCompra from ConfiguracionCaja"))
        Assert.Equal("Compra Nº 000042", Pantalla.EnUi(Function() Caja.Compra.Texto))
        ' The purchase document went to the PDF printer, with the new balance of the supplier.
        Dim Linea = "Su Saldo en Cuenta Corriente es: " & Format(128, "C2")
        ' TextoImpreso looks among the documents printed since Desde for the one holding Linea and
        ' returns its text.
        Dim Documento = TextoImpreso(Desde, Linea)
        Assert.Contains(Linea, Documento)
        ' The prefix "0000" comes from the NCF setting, and 41 is the purchase number just used.
        Assert.Contains("Ticket N°:0000-41", Documento)
        Assert.Equal("41", Valor("select NroTicket from PagosProveedores"))
    End Sub

    <Fact>
    Public Sub LineasDeCompraTotalesBajasYPedidoImpreso()
        ArrancarConArticulos()
        Dim Caja = AbrirCompras()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        ' 2 x 10, 3 x 4 at 50 %, 1 x 10: each line keeps the running subtotal.
        Linea(Caja, "1001", "2")
        Linea(Caja, "1002", "3", "50")
        Linea(Caja, "1001", "1")
        ' The 50 % line is 3 × 4 halved = 6. The subtotals run 20, 20 + 6 = 26, and 26 + 10 = 36.
        Assert.Equal("1|20|20;2|6|26;3|10|36", Valor("select group_concat(NroOrden||'|'||PrecioCompra||'|'||SubTotal, ';') from (select * from Compras order by NroOrden)"))
        ' Three lines, and 2 + 3 + 1 = 6 articles.
        Assert.Equal({"Total: " & Format(36, "C2"), "Items: 3", "Artículos: 6"}, Pantalla.EnUi(Function() {Caja.JRBtnNet6.Texto, Caja.Items.Texto, Caja.Articulos.Texto}))
        ' F10 prints the order list on the default printer.
        Pantalla.Contestar(Function(f As Form)
                               If f.GetType().Assembly IsNot GetType(Form).Assembly OrElse f.AcceptButton Is Nothing Then Return False
                               f.AcceptButton.PerformClick()
                               Return True
                           End Function)
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F10))
        ' The Azucar line of the order: 3 units, then its lowercased section, brand, name,
        ' container, 1000 gr and its code.
        Assert.Matches("3 +almacen marca azucar caja 1000 gr +1002", TextoImpreso(Desde, "Pedido de Artículos"))
        ' F5 takes out the selected line: the rest are numbered again and the totals follow.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          ' The current cell picks which line F5 removes. Row 1 is the 50 % Azucar
                          ' line.
                          Caja.DataGrid1.CurrentCell = Caja.DataGrid1.Rows(1).Cells(0)
                          Tecla(Caja, Keys.F5)
                      End Sub)
        ' The second Yerba line becomes number 2, and its subtotal is 20 + 10 = 30.
        Assert.Equal("1|20|20;2|10|30", Valor("select group_concat(NroOrden||'|'||PrecioCompra||'|'||SubTotal, ';') from (select * from Compras order by NroOrden)"))
        ' After a removal the label reads "Ítems", with the accent. The articles drop from 6 to 2
        ' + 1 = 3.
        Assert.Equal({"Total: " & Format(30, "C2"), "Ítems: 2", "Artículos: 3"}, Pantalla.EnUi(Function() {Caja.JRBtnNet6.Texto, Caja.Items.Texto, Caja.Articulos.Texto}))
        ' F6 cancels the whole purchase.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F6))
        ' Cancelling empties the working table and brings the total back to zero.
        Assert.Equal(0L, Valor("select count(*) from Compras"))
        Assert.Equal("Total: " & Format(0, "C2"), Pantalla.EnUi(Function() Caja.JRBtnNet6.Texto))
    End Sub

    <Fact>
    Public Sub BajaDeLaUnicaLineaYOtraCompraCuentaSusArticulos()
        ArrancarConArticulos()
        Dim Caja = AbrirCompras()
        ' One line of 2 units, so Articulos shows 2 before the removal.
        Linea(Caja, "1001", "2")
        ' F5 takes out the only line: the count of articles goes back to zero with it.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Caja.DataGrid1.CurrentCell = Caja.DataGrid1.Rows(0).Cells(0)
                          Tecla(Caja, Keys.F5)
                      End Sub)
        ' Removing the only line leaves Compras empty.
        Assert.Equal(0L, Valor("select count(*) from Compras"))
        Linea(Caja, "1002", "3")
        ' Shows 3, not 2 + 3 = 5, because removing the only line reset the article count.
        Assert.Equal("Artículos: 3", Pantalla.EnUi(Function() Caja.Articulos.Texto))
    End Sub

    <Fact>
    Public Sub PagoEnEfectivoYCuentaConRecargoSinTocarStockNiCostos()
        ArrancarConArticulos()
        ' Azucar already expires in 2031, later than the 2030 date the purchase brings, so that
        ' date is the one kept.
        Ejecutar("UPDATE Articulos SET [Fecha Caducidad]='2031-01-01 00:00:00' WHERE CodBarras='1002'")
        Dim Caja = AbrirCompras()
        Pantalla.EnUi(Sub()
                          ' With no stock or cost updating and indirect stock on, the quantities
                          ' go to "Stock Nuevo" and Stock and Costo stay as they are.
                          Caja.ActualizarStock.Checked = False
                          Caja.ActualizarCostosyPrecios.Checked = False
                          Caja.StockIndirecto.Checked = True
                      End Sub)
        ' Dates are typed as day/month/year and stored as yyyy-MM-dd.
        Linea(Caja, "1001", "2", Caducidad:="30/06/2030")
        Linea(Caja, "1002", "2", Caducidad:="01/01/2030")
        ' 28 plus a surcharge of 2: 10 in cash, the other 20 to the account; first without a supplier.
        Pantalla.Contestar(Of ItemSel)(Sub(s)
                                           s.DataGrid1.CurrentCell = s.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "Cuenta Corriente").Cells(0)
                                           Tecla(s.DataGrid1, Keys.Return)
                                       End Sub)
        Dim Avisos As String() = Nothing
        Pantalla.Contestar(Of PagoCompras)(Sub(p) p.BeginInvoke(New Action(Sub()
                                                                              ' R reaches the surcharge box, TextBox9. The
                                                                              ' surcharge of 2 raises the total to 30 before the
                                                                              ' 10 in cash is entered.
                                                                              Tecla(p, Keys.R)
                                                                              p.TextBox9.Text = "2"
                                                                              Pulsar(p.TextBox9, ChrW(13))
                                                                              p.TextBox1.Text = "10"
                                                                              Pulsar(p.TextBox1, ChrW(13))
                                                                              ' The remaining 20 goes in as a second payment
                                                                              ' through TextBox2. The stored rows show it as type
                                                                              ' 2.
                                                                              p.JrBtnNet3.PerformClick()
                                                                              Pulsar(p.TextBox2, ChrW(13))
                                                                              ' The first F9 runs with no supplier chosen. The
                                                                              ' messages are captured right after it, so the
                                                                              ' warning can be checked later.
                                                                              Tecla(p, Keys.F9)
                                                                              Avisos = Pantalla.Mensajes.ToArray()
                                                                              ' With supplier 7 set, the second F9 saves both
                                                                              ' payment rows.
                                                                              p.TextBox4.Text = "7"
                                                                              Pulsar(p.TextBox4, ChrW(13))
                                                                              Tecla(p, Keys.F9)
                                                                          End Sub)))
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F9))
        ' The warning is the last message shown at the moment of the first F9.
        Assert.Equal("Se debe seleccionar un Proveedor", Avisos.Last())
        Assert.Equal("1|10|0;2|20|0", Valor("select group_concat(CodTipoPago||'|'||Pago||'|'||Vuelto, ';') from PagosProveedores"))
        ' Both payment rows carry the same purchase: 28 in goods, a surcharge of 2, and 30 in all.
        Assert.Equal(2L, Valor("select count(*) from PagosProveedores where Compra=28 and Recargo=2 and TotalCompra=30"))
        ' Only the part on account adds to the balance: 100 + 20 = 120.
        Assert.Equal(120D, CDec(Valor("select Saldo from Proveedores")))
        ' Stock and costs stay; the new stock and expiry dates are kept, never moving an expiry earlier.
        Assert.Equal("1001|5.0|10|2.0|2030-06-30;1002|30.0|4|2.0|2031-01-01", Valor("select group_concat(CodBarras||'|'||Stock||'|'||Costo||'|'||[Stock Nuevo]||'|'||substr([Fecha Caducidad], 1, 10), ';') from Articulos"))
    End Sub

    <Fact>
    Public Sub NotaDelPagoConF4YLetrasRBD()
        ArrancarConArticulos()
        Dim Caja = AbrirCompras()
        Linea(Caja, "1001", "1")
        ' F4 opens the note; R, B and D typed in it leave the surcharge, discount and container boxes alone.
        Dim Cajas As Boolean() = Nothing
        Pantalla.Contestar(Of PagoCompras)(Sub(p) p.BeginInvoke(New Action(Sub()
                                                                              ' F4 switches the note on. R, B and D are then sent
                                                                              ' as function-style keys while the note is in use.
                                                                              Tecla(p, Keys.F4)
                                                                              Tecla(p, Keys.R)
                                                                              Tecla(p, Keys.B)
                                                                              Tecla(p, Keys.D)
                                                                              p.Nota.Text = "Remito B de Dario"
                                                                              ' Captured inside the dialog, before the second F4
                                                                              ' and the payment close it: the note must be enabled
                                                                              ' and the three boxes read-only.
                                                                              Cajas = {p.Nota.Enabled, p.TextBox9.ReadOnly, p.TextBox10.ReadOnly, p.TextBox11.ReadOnly}
                                                                              Tecla(p, Keys.F4)
                                                                              ' The purchase is 1 × 10. Enter on TextBox1 and F9
                                                                              ' pay it without choosing a supplier.
                                                                              Pulsar(p.TextBox1, ChrW(13))
                                                                              Tecla(p, Keys.F9)
                                                                          End Sub)))
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F9))
        Assert.Equal({True, True, True, True}, Cajas)
        ' The note text is saved with the payment as Observaciones.
        Assert.Equal("Remito B de Dario", Valor("select Observaciones from PagosProveedores"))
    End Sub

    <Fact>
    Public Sub PagoDeUnaDeudaYSusPagos()
        ArrancarConArticulos()
        ' An earlier payment that took the balance from 150 to 100. It shows up in the statement
        ' as the "Pago" row with -50.
        Ejecutar("INSERT INTO PagosDeudasProveedores (CodProveedor, FechaPago, Pago, SaldoAnterior, SaldoFinal, NroCaja) VALUES (7, '2020-03-01 10:00:00', 50, 150, 100, 1)")
        ' Two purchases on account (type 2, as Pago Compras stores them) before that payment, and one in cash.
        Ejecutar("INSERT INTO PagosProveedores (CodCompra, Fecha, CodTipoPago, Pago, Vuelto, CodProveedor) VALUES (3, '2020-02-01 10:00:00', 2, 100.75, 0, 7), (4, '2020-02-15 10:00:00', 2, 49.25, 0, 7), (5, '2020-02-20 10:00:00', 1, 30, 0, 7)")
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.DeudasProveedoresToolStripMenuItem.PerformClick())
        Dim Deudas As DeudasProveedores = Pantalla.EnUi(Function() MyProject.Forms.DeudasProveedores)
        ' The total of the debts is the supplier's balance of 100.
        Assert.Equal("Total: " & Format(100, "C2"), Pantalla.EnUi(Function() Deudas.JRBtnNet6.Texto))
        ' Filter the supplier, pay 27,50 of its 100 and print the receipt.
        Pantalla.EnUi(Sub()
                          Deudas.Proveedores.Text = "7"
                          Deudas.Button4.PerformClick()
                          Deudas.cmdPago.PerformClick()
                          ' The amount is typed with a comma as decimal separator and stored as
                          ' 27,5.
                          Deudas.TextBox1.Text = "27,50"
                          Deudas.Comprobante.Checked = True
                          Deudas.cmdUpdate.PerformClick()
                      End Sub)
        Assert.Equal({"Se agregará a la base de datos la caja nº 1"}, Pantalla.Mensajes.ToArray())
        ' 100 - 27,5 = 72,5.
        Assert.Equal(72.5D, CDec(Valor("select Saldo from Proveedores")))
        ' SaldoAnterior = 100 picks the new payment rather than the one from 2020, whose
        ' SaldoAnterior is 150. Cash is the payment type recorded.
        Assert.Equal("27.5|100|72.5|Efectivo", Valor("select Pago||'|'||SaldoAnterior||'|'||SaldoFinal||'|'||TipoPago from PagosDeudasProveedores where SaldoAnterior = 100"))
        Assert.Equal(Format(72.5, "C2"), Pantalla.EnUi(Function() Deudas.TSaldo.Text))
        ' Ver Detalles de Pagos: the supplier's payments of the last year; the filter widens to 2020.
        Pantalla.EnUi(Sub() Deudas.Button1.PerformClick())
        Dim Pagos As VisorPagosProveedores = Pantalla.EnUi(Function() MyProject.Forms.VisorPagosProveedores)
        ' The default date range covers only today's payment.
        Assert.Equal("Pagos: 1", Pantalla.EnUi(Function() Pagos.JrBtnNet2.Texto))
        Pantalla.EnUi(Sub()
                          Pagos.Fecha1.Value = #1/1/2020#
                          Pagos.Button1.PerformClick()
                      End Sub)
        ' With Fecha1 moved back to 2020, the payment from that year joins the count.
        Assert.Equal("Pagos: 2", Pantalla.EnUi(Function() Pagos.JrBtnNet2.Texto))
        ' Exportar Informe a Excel: the purchases on account and the payments by date, down to the supplier's balance.
        Pantalla.EnUi(Sub() Pagos.Button6.PerformClick())
        Dim Estado = TextoExportado(Desde, "<th>NroCompra</th>")
        ' The statement runs in date order. It takes the decimal point as either a comma or a dot,
        ' and the balance goes 150, minus 50 to 100, then minus 27,5 to 72,5.
        Assert.Matches("(?s)<td>3</td><td>C\.C\.</td><td>0</td><td>100[,.]75</td>.*<td>4</td><td>C\.C\.</td><td>0</td><td>49[,.]25</td>.*<td>Pago</td><td></td><td>150</td><td>0</td><td>-50</td><td>100</td>.*<td>Pago</td><td>Efectivo</td><td>100</td><td>0</td><td>-27[,.]5</td><td>72[,.]5</td>", Estado)
        ' Purchase 5 was paid in cash (type 1), so it stays out of the statement of the account.
        Assert.DoesNotContain("<td>5</td>", Estado)
        ' The receipt went to the PDF printer, with the amount paid.
        Dim Recibo = TextoImpreso(Desde, "Nombre: Distribuidora")
        ' The receipt names the kind of payment and the amount paid.
        Assert.Matches("Pago Cuenta .*Efectivo +27,5", Recibo)
        ' "CUIT" is the IT setting given in ArrancarConArticulos, followed by the supplier's
        ' number.
        Assert.Contains("CUIT: 20-1  Cond. IVA: Responsable Inscripto", Recibo)
        Assert.Contains("Domicilio: Calle 2  Localidad: Rosario Provincia: Santa Fe", Recibo)
    End Sub

    <Fact>
    Public Sub ReciboDelPagoDeUnProveedorSinTelefono()
        ArrancarConArticulos()
        ' The supplier has no phone or e-mail (null): the receipt of a payment still shows its data.
        Ejecutar("UPDATE Proveedores SET Denominacion = 'Molinos Sur', Telefono = NULL, Email = NULL")
        ' Taken before the payment, so the receipt printed by cmdUpdate is found.
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.DeudasProveedoresToolStripMenuItem.PerformClick())
        Dim Deudas As DeudasProveedores = Pantalla.EnUi(Function() MyProject.Forms.DeudasProveedores)
        Pantalla.EnUi(Sub()
                          Deudas.Proveedores.Text = "7"
                          Deudas.Button4.PerformClick()
                          Deudas.cmdPago.PerformClick()
                          Deudas.TextBox1.Text = "10"
                          Deudas.Comprobante.Checked = True
                          Deudas.cmdUpdate.PerformClick()
                      End Sub)
        ' The new Denominacion locates this receipt among the printed documents.
        Dim Recibo = TextoImpreso(Desde, "Nombre: Molinos Sur")
        Assert.Contains("CUIT: 20-1  Cond. IVA: Responsable Inscripto", Recibo)
        ' None of the messages shown is the supplier data error.
        Assert.DoesNotContain("Error en datos Proveedores", Pantalla.Mensajes)
    End Sub

    <Fact>
    Public Sub DetallesDeUnaCompraYSusFiltros()
        ArrancarConArticulos()
        ' Two purchases as Pago Compras stores them: number 5 today, number 4 the day before.
        Dim Hoy = DateTime.Now.AddMinutes(-1).ToString("yyyy-MM-dd HH:mm:ss"), Ayer = DateTime.Now.AddDays(-1).ToString("yyyy-MM-dd HH:mm:ss")
        ' Purchase 5 of today: 28 paid in cash by supplier 7 for 3 articles.
        Ejecutar("INSERT INTO PagosProveedores (CodCompra, Fecha, Compra, TotalCompra, CodTipoPago, Pago, Vuelto, CodProveedor, CantArticulos, NroCaja, CodVendedor, CodTipoFactura) VALUES (5, '" & Hoy & "', 28, 28, 1, 28, 0, 7, 3, 1, 0, 0)")
        ' Purchase 5 has two lines, 24 + 4 = 28 in 2 + 1 = 3 units. Purchase 4 of yesterday has
        ' one line of 3 × 10 = 30.
        Ejecutar("INSERT INTO HistoricoCompras (Fecha, CodBarras, CodSeccion, Descripcion, Porcentaje, Stock, CodUnidad, Costo, PrecioUnitario, Unidades, PrecioCompra, TipoFactura, CodOperacion, TasaIVA, CodVendedor, CodProveedor, NroOrden, NroCompra, NroCaja) VALUES " &
                 "('" & Hoy & "', '1001', 1, 'Yerba', 1, 5, 1, 10, 12, 2, 24, '', '+', 21, 0, 7, 1, 5, 1), " &
                 "('" & Hoy & "', '1002', 1, 'Azucar', 1, 30, 1, 4, 4, 1, 4, '', '+', 21, 0, 7, 2, 5, 1), " &
                 "('" & Ayer & "', '1001', 1, 'Yerba', 1, 2, 1, 10, 10, 3, 30, '', '+', 21, 0, 7, 1, 4, 1)")
        ' Pagos Compras, the purchase of today, Ver Detalles de Compra.
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.PagosComprasToolStripMenuItem1.PerformClick())
        Dim Documentos As VisorPagosCompras = Pantalla.EnUi(Function() MyProject.Forms.VisorPagosCompras)
        ' Answers Yes to the question about a long listing; its text is checked at the end of the
        ' test.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          ' CurrentCell has to be a visible cell, so the first visible cell of the
                          ' row of purchase 5 is taken.
                          Documentos.grdDataGrid.CurrentCell = Documentos.grdDataGrid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells("CodCompra").Value) = 5).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                          Documentos.Button3.PerformClick()
                      End Sub)
        Dim Detalles As VisorDetallesCompras = Pantalla.EnUi(Function() MyProject.Forms.VisorDetallesCompras)
        ' Purchase 5 alone: total 28, 2 lines, 3 units.
        Assert.Equal({"Total: " & Format(28, "C2"), "Items: 2", "Unidades: 3"}, Pantalla.EnUi(Function() {Detalles.JRBtnNet6.Texto, Detalles.JrBtnNet1.Texto, Detalles.JrBtnNet2.Texto}))
        ' One article over both days.
        Pantalla.EnUi(Sub()
                          Detalles.Button4.PerformClick()
                          ' Two days back takes in yesterday's purchase 4. Product 1001 keeps only
                          ' the Yerba lines.
                          Detalles.Fecha1.Value = DateTime.Today.AddDays(-2)
                          Detalles.Producto.Text = "1001"
                          Detalles.Button1.PerformClick()
                      End Sub)
        ' Yerba over both days: 24 + 30 = 54 and 2 + 3 = 5 units, in 2 rows.
        Assert.Equal({"Total: " & Format(54, "C2"), "Items: 2", "Unidades: 5", "2"}, Pantalla.EnUi(Function() {Detalles.JRBtnNet6.Texto, Detalles.JrBtnNet1.Texto, Detalles.JrBtnNet2.Texto, CStr(Detalles.grdDataGrid.RowCount)}))
        ' Filtrar por Selección: the purchase of the selected line.
        Pantalla.EnUi(Sub()
                          ' The row of purchase 4 is chosen, so the filter takes its purchase and
                          ' supplier.
                          Detalles.grdDataGrid.CurrentCell = Detalles.grdDataGrid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells("NroCompra").Value) = 4).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                          Detalles.Button2.PerformClick()
                      End Sub)
        ' Filtering by the selection fills Compra with 4 and Proveedor with 7, and the total
        ' becomes purchase 4's 30.
        Assert.Equal({"4", "7", "Total: " & Format(30, "C2")}, Pantalla.EnUi(Function() {Detalles.Compra.Text, Detalles.Proveedor.Text, Detalles.JRBtnNet6.Texto}))
        ' Both messages, in the order they showed up: the cash box notice, then the long listing
        ' question.
        Assert.Equal({"Se agregará a la base de datos la caja nº 1", "Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?"}, Pantalla.Mensajes.ToArray())
    End Sub

    ' Purchase 5 of today as Pago Compras stores it, one line of 2 x 12 from supplier 7 (Pago of it
    ' paid in this payment row); then the reprint from Pagos Compras, with the supplier filter
    ' Proveedor. Returns the print time.
    Private Function ReimprimirCompra(ByVal CodTipoPago As Integer, ByVal CodTipoFactura As Integer, Optional ByVal Pago As Integer = 24, Optional ByVal Proveedor As String = "") As DateTime
        ' Yesterday's purchases are absent here, so a time a minute back keeps this purchase
        ' inside today's listing.
        Dim Hoy = DateTime.Now.AddMinutes(-1).ToString("yyyy-MM-dd HH:mm:ss")
        ' CodTipoPago 1 is cash and 2 is the account. CodTipoFactura 9 gives the credit note. Pago
        ' lets a caller pay part here and add the rest in another row.
        Ejecutar("INSERT INTO PagosProveedores (CodCompra, Fecha, Compra, Recargo, Bonificacion, DevEnvases, TotalCompra, CodTipoPago, Pago, Vuelto, CodProveedor, CantArticulos, NroCaja, CodVendedor, CodTipoFactura) VALUES (5, '" & Hoy & "', 24, 0, 0, 0, 24, " & CodTipoPago & ", " & Pago & ", 0, 7, 2, 1, 0, " & CodTipoFactura & ")")
        ' One line of 2 × 12 = 24, matching the purchase total of 24.
        Ejecutar("INSERT INTO HistoricoCompras (Fecha, CodBarras, CodSeccion, Descripcion, Porcentaje, Stock, CodUnidad, Costo, PrecioUnitario, Unidades, PrecioCompra, TipoFactura, CodOperacion, TasaIVA, CodVendedor, CodProveedor, NroOrden, NroCompra, NroCaja) VALUES " &
                 "('" & Hoy & "', '1001', 1, 'Yerba', 1, 5, 1, 10, 12, 2, 24, '', '+', 21, 0, 7, 1, 5, 1)")
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.PagosComprasToolStripMenuItem1.PerformClick())
        Dim Documentos As VisorPagosCompras = Pantalla.EnUi(Function() MyProject.Forms.VisorPagosCompras)
        ' Taken after the viewer opens, so only what Button9 reprints is searched.
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.EnUi(Sub()
                          ' The first visible cell of row 0 selects that purchase for the reprint.
                          Documentos.grdDataGrid.CurrentCell = Documentos.grdDataGrid.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                          ' The filter is set before Button9, so the reprint reads it. An empty
                          ' value means no supplier is chosen.
                          Documentos.Proveedores.Text = Proveedor
                          Documentos.Button9.PerformClick()
                      End Sub)
        Return Desde
    End Function

    <Fact>
    Public Sub ReimprimirElTicketDeUnaCompraTrasUnaNotaDeCreditoDeVenta()
        ArrancarConArticulos()
        ' The ticket printer is the same page printer, so TextoImpreso can read the ticket. With
        ' Impresora = 4 in ConfiguracionCaja, the reprint comes out as a ticket.
        Global.PVentasNet.My.MySettings.Default.ImpresoraTickets = Global.PVentasNet.My.MySettings.Default.Impresora
        Ejecutar("UPDATE ConfiguracionCaja SET Impresora=4")
        ' A credit note of a sale opened from Pagos Ventas leaves this flag on for the session.
        Global.PVentasNet.InicioCarga.NotaCredito = True
        ' A cash purchase that is not a credit note, reprinted while the credit note flag is still
        ' on. The ticket must still carry the purchase's own number.
        Dim Ticket = TextoImpreso(ReimprimirCompra(1, 0), "Ticket N°:0000-5")
        ' The ticket prints its item with the line's cost.
        Assert.Contains("yerba", Ticket)
        ' The item is shown at 2 × 12 = 24.
        Assert.Contains(Format(24, "C2"), Ticket)
        ' Only the cash box notice shows, so the reprint raised no error box.
        Assert.Equal({"Se agregará a la base de datos la caja nº 1"}, Pantalla.Mensajes.ToArray())
    End Sub

    <Fact>
    Public Sub ReimprimirUnaNotaDeCreditoEnCuentaSinFiltrarElProveedor()
        ArrancarConArticulos()
        ' Half-sheet output, and Impresora = 1 gives page documents instead of tickets.
        Global.PVentasNet.My.MySettings.Default.MediaHoja = True
        Ejecutar("UPDATE ConfiguracionCaja SET Impresora=1")
        ' A credit note (document 9) on the supplier's account, with the supplier filter left empty:
        ' it prints to its foot, with no error box.
        Assert.Contains("Total Neto :", TextoImpreso(ReimprimirCompra(2, 9), "Nota de Crédito N°:0000-5"))
        ' The cash box notice is the only message shown.
        Assert.Equal({"Se agregará a la base de datos la caja nº 1"}, Pantalla.Mensajes.ToArray())
    End Sub

    <Fact>
    Public Sub LaNotaDeCreditoDeUnaCompraSumaElIvaUnaVez()
        ArrancarConArticulos()
        Global.PVentasNet.My.MySettings.Default.MediaHoja = True
        Ejecutar("UPDATE ConfiguracionCaja SET Impresora=1")
        ' A shop name found in no other document, used to pick this note out.
        Ejecutar("UPDATE ConfigComercio SET RazonSocial='Almacen Del Credito'")
        ' The note of 2 Yerba at 12 (IVA 21 included): 19,83 net and 4,17 IVA make the 24 it stores.
        Dim Texto = TextoImpreso(ReimprimirCompra(1, 9), "Almacen Del Credito")
        ' 24 / 1,21 = 19,834, which prints as 19,83. The remaining 4,17 is the IVA, and the credit
        ' note shows both amounts as negative.
        Assert.Contains("Total Neto :-$19,83", Texto)
        Assert.Contains("Total :-$24,00", Texto)
    End Sub

    <Fact>
    Public Sub LaNotaDeCreditoDeUnaCompraMuestraCadaPagoConSuImporte()
        ArrancarConArticulos()
        Global.PVentasNet.My.MySettings.Default.MediaHoja = True
        Ejecutar("UPDATE ConfiguracionCaja SET Impresora=1")
        ' The note of 24 paid 10 in cash and 14 on supplier 7's account, reprinted with the supplier
        ' chosen: a line for each payment, with its own amount (the second line, below the first
        ' that shares its height with the article count).
        Ejecutar("INSERT INTO PagosProveedores (CodCompra, Fecha, Compra, Recargo, Bonificacion, DevEnvases, TotalCompra, CodTipoPago, Pago, Vuelto, CodProveedor, CantArticulos, NroCaja, CodVendedor, CodTipoFactura) VALUES (5, '" & DateTime.Now.AddMinutes(-2).ToString("yyyy-MM-dd HH:mm:ss") & "', 24, 0, 0, 0, 24, 2, 14, 0, 7, 2, 1, 0, 9)")
        ' Pays 10 in cash in its own row and filters on supplier 7, so the note shows both
        ' payments.
        Dim Texto = TextoImpreso(ReimprimirCompra(1, 9, 10, "7"), "Nota de Crédito N°:0000-5")
        ' The account row prints its own 14 and not the 24 of the whole note.
        Assert.Contains("Cuenta Corriente -$14,00", Texto)
    End Sub

    <Fact>
    Public Sub PedidoDeLoQueFaltaDeUnProveedor()
        ArrancarConArticulos()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.PedidosAProveedoresToolStripMenuItem.PerformClick())
        Dim Pedidos As PedidosProveedores = Pantalla.EnUi(Function() MyProject.Forms.PedidosProveedores)
        ' Before filtering, the grid lists both articles.
        Assert.Equal(2, Pantalla.EnUi(Function() Pedidos.DataGrid1.RowCount))
        ' The supplier's articles at or below their minimum stock: only 1001 (5 of 10).
        Pantalla.EnUi(Sub()
                          Pedidos.Proveedor.Text = "7"
                          Pedidos.StockMinCheck.Checked = True
                          Pedidos.Button1.PerformClick()
                      End Sub)
        ' 1001 is kept because 5 ≤ 10. 1002 is left out because 30 > 10.
        Assert.Equal({"1001"}, Pantalla.EnUi(Function() Pedidos.DataGrid1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("CodBarras").Value)).ToArray()))
        ' Order 40, select all, save the ordered stock and the order date.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          ' The ordered quantity is typed into the grid cell before all rows are
                          ' selected and saved.
                          Pedidos.DataGrid1.Rows(0).Cells("StockPedido").Value = 40
                          Pedidos.Button9.PerformClick()
                          Pedidos.sp.Checked = True
                          Pedidos.fp.Checked = True
                          Pedidos.Button3.PerformClick()
                      End Sub)
        ' The ordered stock becomes 40, the minimum stays at 10, and today's date is saved as the
        ' order date.
        Assert.Equal("40.0|10.0|" & DateTime.Today.ToString("yyyy-MM-dd"), Valor("select StockPedido||'|'||StockMinimo||'|'||substr(FechaPedido, 1, 10) from Articulos where CodBarras='1001'"))
        ' 1002 was not in the filtered grid, so it keeps its 20 and has no order date.
        Assert.Equal("20.0|", Valor("select StockPedido||'|'||ifnull(FechaPedido, '') from Articulos where CodBarras='1002'"))
        ' Imprimir Pedido: the print dialog offers the default printer and OK prints.
        Pantalla.Contestar(Function(f As Form)
                               If f.GetType().Assembly IsNot GetType(Form).Assembly OrElse f.AcceptButton Is Nothing Then Return False
                               f.AcceptButton.PerformClick()
                               Return True
                           End Function)
        Pantalla.EnUi(Sub() Pedidos.Button6.PerformClick())
        ' The Yerba line of the order, with its names joined by dashes, then its code.
        Assert.Matches("Almacen - Marca - Yerba - Caja - 500 gr +1001", TextoImpreso(Desde, "Pedidos a Proveedores"))
    End Sub

    <Fact>
    Public Sub ProveedorNuevoConElMasDelPago()
        ArrancarConArticulos()
        Dim Caja = AbrirCompras()
        ' A purchase of 2 × 10 = 20, to be paid on account.
        Linea(Caja, "1001", "2")
        Pantalla.Contestar(Of ItemSel)(Sub(s)
                                           s.DataGrid1.CurrentCell = s.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "Cuenta Corriente").Cells(0)
                                           Tecla(s.DataGrid1, Keys.Return)
                                       End Sub)
        ' "+" opens the supplier form as a dialog; the purchase goes on the account of the supplier added there.
        Pantalla.Contestar(Function(f)
                               Dim a = TryCast(f, ABMProveedores)
                               If a Is Nothing OrElse Not a.Modal Then Return False
                               a.cmdAdd.PerformClick()
                               a.txtFields1.Text = "Mayorista Norte"
                               a.txtFields2.Text = "Ana"
                               a.txtFields3.Text = "Calle 3"
                               a.txtFields4.Text = "Rosario"
                               a.txtFields5.Text = "Santa Fe"
                               a.cmdUpdate.PerformClick()
                               a.cmdClose.PerformClick()
                               Return True
                           End Function)
        Pantalla.Contestar(Of PagoCompras)(Sub(p) p.BeginInvoke(New Action(Sub()
                                                                              ' cmdAdd is the "+". The handler above answers it
                                                                              ' before control comes back here.
                                                                              p.cmdAdd.PerformClick()
                                                                              p.JrBtnNet2.PerformClick()
                                                                              Pulsar(p.TextBox1, ChrW(13))
                                                                              ' Code 8 is the one given to the supplier just
                                                                              ' added, since 7 was the only supplier before.
                                                                              p.TextBox4.Text = "8"
                                                                              Pulsar(p.TextBox4, ChrW(13))
                                                                              Tecla(p, Keys.F9)
                                                                          End Sub)))
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F9))
        ' The purchase went on account (type 2) to supplier 8.
        Assert.Equal("2|8", Valor("select CodTipoPago||'|'||CodProveedor from PagosProveedores"))
        ' The whole 20 went onto the new supplier's balance.
        Assert.Equal(20D, CDec(Valor("select Saldo from Proveedores where Codigo=8")))
    End Sub
End Class
