Imports System.IO
Imports PVentasNet

''' <summary>
''' The sales floor from the main menu: till opening, withdrawals, sales with their payment and
''' fiscal ticket, customer accounts and their payments, sale documents (delete, credit note).
''' </summary>
Public Class VentasTests
    Inherits PruebasDeCaja

    ' Sells one Agua to the customer's current account: the payment type from its list, then the customer's code.
    Private Sub VenderACuenta(ByVal Cliente As Integer)
        ' Vender opens the till if needed, scans one Agua and presses F9, so the payment dialog is
        ' already visible before the steps below.
        Vender(Agua)
        ' Registers the answer for the next list before that list exists. The TipoPago1 click
        ' below opens it, and the account payment type is the row whose code is 2; the later tests
        ' read CodTipoPago 2 back from Pagos.
        Elegir(2)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of PagoVentas)()
                          ' Queued with BeginInvoke so that EnUi returns before the TipoPago1
                          ' click opens the list. The click, the typing and Pagar then run on the
                          ' UI thread while the registered answer picks the row.
                          f.BeginInvoke(Sub()
                                            f.TipoPago1.PerformClick()
                                            f.Pago1.Text = "100"
                                            Tecla(f.Pago1, Keys.Enter)
                                            ' The customer code is entered after the amount, and
                                            ' Enter on it makes the dialog take the customer whose
                                            ' account the 100 is charged to.
                                            f.CodigoCliente.Text = CStr(Cliente)
                                            Tecla(f.CodigoCliente, Keys.Enter)
                                            f.Pagar.PerformClick()
                                        End Sub)
                      End Sub)
        ' Waits for the dialog to close and for the Caja buffer table to be empty, so the sale is
        ' saved before the caller reads Pagos or Clientes.
        Pagado()
    End Sub

    ' Answers the next list (ItemSel) by choosing, with Enter, the row whose code is Codigo.
    Private Sub Elegir(ByVal Codigo As Integer)
        ' Finds the row by the number in its second cell. Val reads the leading digits, so a cell
        ' holding "2" matches Codigo 2. First throws if no row matches, which fails the test
        ' instead of choosing a wrong row.
        Pantalla.Contestar(Of ItemSel)(Sub(f)
                                           f.DataGrid1.CurrentCell = f.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) Val(r.Cells(1).Value) = Codigo).Cells(0)
                                           ' Enter is raised as KeyDown only, through reflection
                                           ' on the grid's protected handler, because that is what
                                           ' the list reacts to when choosing. Unlike Tecla, it
                                           ' sends no KeyPress.
                                           Evento(f.DataGrid1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                       End Sub)
    End Sub

    ' The fiscal printer's log lines without their time: printer, command and arguments.
    Private Function LogFiscal() As List(Of String)
        ' Splits each line on tabs, drops the first field (the time) and joins the rest with
        ' single spaces, so "time<tab>Epson<tab>CloseTicket<tab>1" becomes "Epson CloseTicket 1".
        ' Empty fields leave runs of spaces, which is why some expected lines hold several spaces
        ' in a row.
        Return File.ReadAllLines(Path.Combine(Carpeta, "ImpresoraFiscal.log")).Select(Function(l) String.Join(" ", l.Split(ControlChars.Tab).Skip(1))).ToList()
    End Function

    ''' <summary>
    ''' Opens the till twice on the same day, with 1500 and then 2000, and checks that the second
    ''' amount replaces the first instead of adding a second opening row.
    ''' </summary>
    <Fact>
    Public Sub InicioDeCajaYSuReemplazo()
        Arrancar()
        For Each Monto In {"1500", "2000"}
            Menu(Function(p) p.MenuInicioCaja)
            Pantalla.Esperar(Function() Abierta(Of InicioCaja)() IsNot Nothing)
            ' Answers Yes to the next message box. On the second pass the messages checked below
            ' show it is the notice that the till is already started, and Yes lets the amount be
            ' replaced.
            Pantalla.ContestarMensaje(DialogResult.Yes)
            Pantalla.EnUi(Sub()
                              Dim f = Abierta(Of InicioCaja)()
                              f.JRBtnNet4.PerformClick()
                              f.MontoInicial.Text = Monto
                              ' Saving and closing are posted with BeginInvoke so EnUi returns
                              ' first. Any message box cmdUpdate raises is then answered by
                              ' Pantalla instead of blocking this call.
                              f.BeginInvoke(Sub()
                                                f.cmdUpdate.PerformClick()
                                                f.Close()
                                            End Sub)
                          End Sub)
            ' Waits for the form to close before the next pass. Otherwise Abierta could still
            ' return the old instance and the second amount would be typed into it.
            Pantalla.Esperar(Function() Abierta(Of InicioCaja)() Is Nothing)
        Next
        ' The second opening of the day replaces the amount of the first.
        Assert.Contains("La Caja ya se ha iniciado", Pantalla.Mensajes)
        Assert.Contains("Se ha Modificado el monto de inicio de Caja", Pantalla.Mensajes)
        ' Opening rows are CodMovimiento 0 for till 1. "1:2000" means one row holding the second
        ' amount, where two rows would give "2:2000".
        Assert.Equal("1:2000", Sql("select count(*) || ':' || max(Importe) from CajaDiaria where CodMovimiento=0 and NroCaja=1"))
    End Sub

    ''' <summary>
    ''' Assigning the text directly checks the box's own filtering. The assertion runs inside EnUi
    ''' because the control is read on the UI thread.
    ''' </summary>
    <Fact>
    Public Sub UnaLetraEnElMontoSeDescarta()
        Arrancar()
        Menu(Function(p) p.MenuInicioCaja)
        Pantalla.Esperar(Function() Abierta(Of InicioCaja)() IsNot Nothing)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of InicioCaja)()
                          f.MontoInicial.Text = "15x"
                          Assert.Equal("15", f.MontoInicial.Text)
                      End Sub)
    End Sub

    ''' <summary>
    ''' No opening row exists after Arrancar, so the form reports the till as closed and the first
    ''' save is refused.
    ''' </summary>
    <Fact>
    Public Sub ExtraccionDeCajaSoloConLaCajaIniciada()
        Arrancar()
        Menu(Function(p) p.MenuExtraccionesCaja)
        Pantalla.Esperar(Function() Abierta(Of ExtraccionDeCaja)() IsNot Nothing)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of ExtraccionDeCaja)()
                          Assert.Equal("Estado : Cerrado", f.JrBtnNet18.Texto)
                          f.JRBtnNet4.PerformClick()
                          f.Motivo.Text = "Proveedor"
                          f.Monto.Text = "250"
                          f.BeginInvoke(Sub() f.cmdUpdate.PerformClick())
                      End Sub)
        ' Waits for the refusal. The form stays open with Motivo and Monto still filled, so the
        ' second attempt below reuses them.
        Mensaje("La caja esta cerrada")
        ' Once the till is opened the same withdrawal is kept.
        Sql("INSERT INTO CajaDiaria VALUES (?, 1, 'Inicio Caja', 0, 1000, 0)", Now.AddMinutes(-5).ToString("yyyy-MM-dd HH:mm:ss"))
        ' The opening row was inserted five minutes back in the same format the program stores.
        ' The next question is answered Yes and the same update is clicked again.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of ExtraccionDeCaja)()
                          f.BeginInvoke(Sub() f.cmdUpdate.PerformClick())
                      End Sub)
        Mensaje("Se ha guardado el monto de Extracción de Caja")
        ' group_concat over every withdrawal row returns just "Proveedor:250", so the refused
        ' attempt stored nothing.
        Assert.Equal("Proveedor:250", Sql("select group_concat(Motivo || ':' || Importe) from CajaDiaria where CodMovimiento=1"))
    End Sub

    ''' <summary>
    ''' With printer type 1 and ticket printing on, a cash sale goes through the Epson log. The test
    ''' checks the payment row, the sold line, the stock and the next sale number.
    ''' </summary>
    <Fact>
    Public Sub VentaEnEfectivoConTicketFiscal()
        Arrancar()
        Sql("UPDATE ConfiguracionCaja SET Impresora=1, ImprimeTicket=1 WHERE NroCaja=1")
        Vender(Agua)
        ' The dialog's total must read 100,00 before the 150 is entered, so the change below is
        ' 150 − 100 = 50.
        Pagar("150", Sub(f) Assert.EndsWith("100,00", f.TotalVenta.Texto))
        ' The Epson printer logged the item, the payment and the closing, whose number the sale keeps.
        Dim Log = LogFiscal()
        ' SkipWhile drops whatever the log holds before the ticket opens, and the rest must match
        ' these four lines exactly and in order. Amounts are in hundredths here: the 150 paid
        ' appears as 15000.
        Assert.Equal({"Epson OpenTicket", "Epson SendTicketItem Bebidas Marca Agua B 1000 10000 2100 M 1 0 0", "Epson SendTicketPayment Efectivo 15000 T", "Epson CloseTicket 1"}, Log.SkipWhile(Function(l) l <> "Epson OpenTicket"))
        ' NroTicket 1 is the number the printer returned in CloseTicket 1. Vuelto 50 is Pago 150
        ' minus Venta 100.
        Assert.Equal("1:100:150:50:1:1", Sql("select CodVenta || ':' || Venta || ':' || Pago || ':' || Vuelto || ':' || CodTipoPago || ':' || NroTicket from Pagos"))
        ' The stored description is built from the rubro, brand, article, container,
        ' CantidadXUnidad and unit rows that Arrancar inserted.
        Assert.Equal("Bebidas Marca Agua Botella 500 cc:1.0:100", Sql("select Descripcion || ':' || Unidades || ':' || PrecioVenta from Historico where NroVenta=1"))
        ' ActualizarStock=1 from Arrancar makes the sale take one unit off the stock of 10.
        Assert.Equal(9.0, CDbl(Sql("select Stock from Articulos")))
        ' After sale 1 the till shows the next number, zero-padded to six digits.
        Assert.Equal("Venta Nº 000002", Pantalla.EnUi(Function() Abierta(Of CajaVentas)().NumeroVenta.Texto))
    End Sub

    ''' <summary>
    ''' Runs two sales: a ticket on printer type 2, whose log lines read HASAR, then an invoice to
    ''' customer 5 on printer type 1 (Epson) with a surcharge.
    ''' </summary>
    <Fact>
    Public Sub TicketHasarYFacturaEpsonAUnCliente()
        Arrancar()
        ' Inserts by position, so the values must follow the table's column order. 4 is the
        ' customer's condition column, and '20-2-2' is the CUIT the invoice must carry.
        Sql("INSERT INTO Clientes VALUES (5, 'Juan', 'Calle 2', 'Rosario', 'Santa Fe', '555', 4, '-', '20-2-2', 0, 0, '2024-01-01 00:00:00', '-', 'DNI', '2', 0, 0, '-', '-', 0)")
        Sql("UPDATE ConfiguracionCaja SET Impresora=2, ImprimeTicket=1 WHERE NroCaja=1")
        Vender(Agua)
        ' With printer type 2, the dialog offers the ticket document TICKET_C by default.
        Pagar("100", Sub(f) Assert.Equal("TICKET_C", f.ComboDoc.Text))
        ' Then an Epson printer and a Factura B to customer 5.
        Sql("UPDATE ConfiguracionCaja SET Impresora=1 WHERE NroCaja=1")
        ' The second sale runs after the printer is switched to type 1. Vender reuses the open
        ' till.
        Vender(Agua)
        ' R opens the surcharge. 0,50 is typed with a decimal comma, so the total becomes 100 +
        ' 0,50 = 100,50, which is exactly the amount paid. Factura B and customer 5 are set before
        ' Pagar runs.
        Pagar("100,50", Sub(f)
                            Tecla(f, Keys.R)
                            f.RecargoVenta.Text = "0,50"
                            Tecla(f.RecargoVenta, Keys.Enter)
                            f.ComboDoc.Text = "Factura B"
                            f.CodigoCliente.Text = "5"
                            Tecla(f.CodigoCliente, Keys.Enter)
                        End Sub)
        ' The ordered subquery fixes the row order for group_concat. The two sales end with
        ' different CodTipoFactura values (84, then 2) and NroTicket 1 and 2.
        Assert.Equal("1:84:1;2:2:2", Sql("select group_concat(CodVenta || ':' || CodTipoFactura || ':' || NroTicket, ';') from (select * from Pagos order by CodVenta)"))
        Dim Log = LogFiscal()
        ' The HASAR item line carries the description in lower case, quantity 1, price 100 and IVA
        ' 21.
        Assert.Contains("HASAR ImprimirItem bebidas marca agua b 1 100 21 0", Log)
        Assert.Contains("HASAR CerrarComprobanteFiscal 1 1", Log)
        ' Only the start and the customer's name and CUIT are checked in the invoice's opening
        ' line.
        Assert.Contains(Log, Function(l) l.StartsWith("Epson OpenInvoice T C B 1 ") AndAlso l.Contains("Juan") AndAlso l.Contains("20-2-2"))
        Assert.Contains("Epson SendInvoiceItem Bebidas Marca Agua B 1000 10000 2100 M 1 0    0 0", Log)
        ' The 0,50 surcharge is logged in hundredths as 50 with R, and the cash as 10050.
        Assert.Contains("Epson SendInvoicePayment Recargo... 50 R", Log)
        Assert.Contains("Epson SendInvoicePayment Efectivo 10050 T", Log)
        Assert.Contains("Epson CloseInvoice T B FINAL 2", Log)
    End Sub

    ''' <summary>
    ''' Customer 5 gets the same full row as in the invoice test, and printer type 2 is chosen.
    ''' </summary>
    <Fact>
    Public Sub DocumentoHasarQueFallaNoGuardaLaVenta()
        Arrancar()
        Sql("INSERT INTO Clientes VALUES (5, 'Juan', 'Calle 2', 'Rosario', 'Santa Fe', '555', 4, '-', '20-2-2', 0, 0, '2024-01-01 00:00:00', '-', 'DNI', '2', 0, 0, '-', '-', 0)")
        Sql("UPDATE ConfiguracionCaja SET Impresora=2, ImprimeTicket=1 WHERE NroCaja=1")
        ' The printer fails on closing the ticket, then the invoice (its counter cannot be written): the
        ' till says so each time and saves nothing.
        Dim Contador = Path.Combine(Carpeta, "ImpresoraFiscal.nro")
        ' A directory made at the counter file's path occupies that name, so writing the counter
        ' as a file fails. Deleting the directory later lets it be written again.
        Directory.CreateDirectory(Contador)
        Vender(Agua)
        ' Amount and customer are entered but nothing is paid. The dialog stays open for the
        ' documents tried below.
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of PagoVentas)()
                          f.Pago1.Text = "100"
                          Tecla(f.Pago1, Keys.Enter)
                          f.CodigoCliente.Text = "5"
                          Tecla(f.CodigoCliente, Keys.Enter)
                      End Sub)
        ' Each document is chosen in turn and F9 is posted with BeginInvoke, so the message boxes
        ' it raises are answered by Pantalla.
        For Each Documento In {"TICKET_C", "FACTURA_B"}
            ' The count is taken before F9, so the wait expects exactly two new messages, and the
            ' first of them must be the configuration error.
            Dim Antes = Pantalla.Mensajes.Count
            Pantalla.EnUi(Sub()
                              Dim f = Abierta(Of PagoVentas)()
                              f.ComboDoc.Text = Documento
                              f.BeginInvoke(Sub() Tecla(f, Keys.F9))
                          End Sub)
            Pantalla.Esperar(Function() Pantalla.Mensajes.Count = Antes + 2)
            Assert.Equal("Error en configuración de impresora", Pantalla.Mensajes(Antes))
        Next
        ' After both failed attempts, Pagos is still empty.
        Assert.Equal(0L, Sql("select count(*) from Pagos"))
        ' With the printer back, F9 pays the sale with the invoice's number.
        Directory.Delete(Contador)
        ' F9 is pressed again with the document left at FACTURA_B.
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of PagoVentas)()
                          f.BeginInvoke(Sub() Tecla(f, Keys.F9))
                      End Sub)
        Pagado()
        ' Sale 1 is stored with CodTipoFactura 2, customer 5 and NroTicket 1. The failed attempts
        ' used up neither the sale number nor the printer's number.
        Assert.Equal("1:2:5:1", Sql("select CodVenta || ':' || CodTipoFactura || ':' || CodCliente || ':' || NroTicket from Pagos"))
    End Sub

    ''' <summary>
    ''' Checks how quantity, line percentage, surcharge and discount add up, both on screen and in
    ''' Pagos and Historico.
    ''' </summary>
    <Fact>
    Public Sub TotalesConCantidadPorcentajeRecargoYBonificacion()
        Arrancar()
        ' Abrir only opens the till, so the three scans below can each carry their own quantity or
        ' percentage.
        Abrir()
        ' One unit, two units, then one at 50 %.
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of CajaVentas)()
                          f.CodigoBarras.Text = Agua
                          Tecla(f.CodigoBarras, Keys.Enter)
                          f.BuffCantidad.Text = "2"
                          f.CodigoBarras.Text = Agua
                          Tecla(f.CodigoBarras, Keys.Enter)
                          f.Porcentaje.Text = "50"
                          f.CodigoBarras.Text = Agua
                          Tecla(f.CodigoBarras, Keys.Enter)
                          Assert.EndsWith("350,00", f.Totalizador.Texto)
                      End Sub)
        ' With no codes, Vender scans nothing on the already open till and only presses F9.
        Vender()
        ' R: surcharge 10; B: discount 5; paid with 400.
        Pagar("400", Sub(f)
                         Tecla(f, Keys.R)
                         f.RecargoVenta.Text = "10"
                         Tecla(f.RecargoVenta, Keys.Enter)
                         Tecla(f, Keys.B)
                         f.BonificacionVenta.Text = "5"
                         Tecla(f.BonificacionVenta, Keys.Enter)
                         Assert.EndsWith("355,00", f.TotalVenta.Texto)
                     End Sub)
        Assert.Equal("350|10|5|355|400|45", Sql("select Venta || '|' || Recargo || '|' || Bonificacion || '|' || TotalVenta || '|' || Pago || '|' || Vuelto from Pagos"))
        ' Each Historico line stores its own total: 1|100, 2|200, and 1|50 for the half-price
        ' line.
        Assert.Equal("1|100;2|200;1|50", Sql("select group_concat(cast(Unidades as integer) || '|' || PrecioVenta, ';') from (select * from Historico order by NroOrden)"))
        ' Units 1 + 2 + 1 = 4 leave the stock of 10 at 6; the half-price line still counts a whole
        ' unit.
        Assert.Equal(6.0, CDbl(Sql("select Stock from Articulos")))
    End Sub

    <Fact>
    Public Sub NumeracionYPagoEnDosPartes()
        Arrancar()
        ' Soda has local code '15', price 40 and no cost or CantidadXUnidad. It is priced at 40
        ' for a payment split as 10 + 30.
        Sql("INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, PrecioFactura, IVA) VALUES ('15', 1, 1, 1, 'Soda', 1, 1, 5, 40, 21)")
        Vender(Agua)
        Pagar("100")
        ' An article by its local code; 10 in cash and the remaining 30 by card.
        Vender("15")
        ' Registered before the TipoPago2 click below opens the list. Row code 3 becomes the
        ' second payment's type.
        Elegir(3)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of PagoVentas)()
                          ' Sale 1 already took number 1, so this dialog is for sale 2.
                          Assert.Equal("Pago Venta N° : 2", f.Titulo.Texto)
                          f.Pago1.Text = "10"
                          Tecla(f.Pago1, Keys.Enter)
                          ' After 10 of the 40 is paid in cash, the dialog puts the remaining 30
                          ' into the second payment.
                          Assert.EndsWith("30,00", f.Pago2.Text)
                          f.BeginInvoke(Sub()
                                            f.TipoPago2.PerformClick()
                                            Tecla(f.Pago2, Keys.Enter)
                                            f.Pagar.PerformClick()
                                        End Sub)
                      End Sub)
        Pagado()
        ' Sale 2 is stored as two Pagos rows, one per payment type, ordered by type: 10 as type 1
        ' and 30 as type 3.
        Assert.Equal("1:1:100;2:1:10;2:3:30", Sql("select group_concat(CodVenta || ':' || CodTipoPago || ':' || Pago, ';') from (select * from Pagos order by CodVenta, CodTipoPago)"))
        ' Two sales have been paid, so the till's next number is 3.
        Assert.Equal(3L, Sql("select NroVenta from ConfiguracionCaja where NroCaja=1"))
    End Sub

    <Fact>
    Public Sub VentaACuentaCorrienteYPagoDeLaDeuda()
        Arrancar()
        ' Only the columns the test needs are set. Juan starts with a balance of 30 on his
        ' account.
        Sql("INSERT INTO Clientes (Codigo, Nombre, CuentaCorriente, Saldo) VALUES (5, 'Juan', 1, 30)")
        VenderACuenta(5)
        ' The 100 charged to the account raises the balance from 30 to 130.
        Assert.Equal(130D, CDec(Sql("select Saldo from Clientes where Codigo=5")))
        Assert.Equal(2L, Sql("select CodTipoPago from Pagos where CodCliente=5"))
        ' Deudas Clientes lists the debtor; a payment of 50 lowers the balance.
        Menu(Function(p) p.DeudasClientesToolStripMenuItem)
        Pantalla.Esperar(Function() Abierta(Of DeudasClientes)() IsNot Nothing)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of DeudasClientes)()
                          ' The grid's click handler is raised for row 0, which is Juan because he
                          ' is the only customer.
                          Evento(f.grdDataGrid, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
                          f.cmdPago.PerformClick()
                          f.TextBox1.Text = "50"
                          f.cmdUpdate.PerformClick()
                      End Sub)
        ' A payment of 50 takes 130 down to 80, and PagosDeudasClientes records the before, paid
        ' and after amounts.
        Assert.Equal(80D, CDec(Sql("select Saldo from Clientes where Codigo=5")))
        Assert.Equal("130:50:80", Sql("select SaldoAnterior || ':' || Pago || ':' || SaldoFinal from PagosDeudasClientes where CodCliente=5"))
        ' Its payments, in VisorPagosClientes.
        Pantalla.EnUi(Sub() Abierta(Of DeudasClientes)().Button1.PerformClick())
        ' VisorPagosClientes is read in a separate EnUi after Button1 has shown it. The count
        ' skips the grid's new-row placeholder.
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorPagosClientes)()
                          Assert.Equal(1, f.grdDataGrid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                          Assert.EndsWith("50,00", f.JRBtnNet6.Texto)
                      End Sub)
    End Sub

    <Fact>
    Public Sub ReciboDelPagoDeUnClienteSinTelefono()
        Arrancar()
        ' Ramona has no phone, notes or e-mail (null): the receipt of her payment still shows her data.
        Sql("INSERT INTO Clientes (Codigo, Nombre, Domicilio, Localidad, Provincia, CondicionIVA, NroCUIT, CuentaCorriente, Saldo) VALUES (5, 'Ramona', 'Calle 3', 'Rosario', 'Santa Fe', 1, '20-5', 1, 130)")
        ' The ticket printer setting is set to the machine's default printer name, so the receipt
        ' goes to that printer.
        Global.PVentasNet.My.MySettings.Default.ImpresoraTickets = New System.Drawing.Printing.PrinterSettings().PrinterName
        ' Taken one second early, so TextoImpreso, given the start time and a text the receipt
        ' must hold, also covers printing that begins at once.
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Menu(Function(p) p.DeudasClientesToolStripMenuItem)
        Pantalla.Esperar(Function() Abierta(Of DeudasClientes)() IsNot Nothing)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of DeudasClientes)()
                          Evento(f.grdDataGrid, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
                          f.cmdPago.PerformClick()
                          f.TextBox1.Text = "50"
                          ' Checking Comprobante before saving asks for the receipt of the
                          ' payment.
                          f.Comprobante.Checked = True
                          f.cmdUpdate.PerformClick()
                      End Sub)
        Dim Recibo = TextoImpreso(Desde, "Cliente: 5 Ramona")
        ' The CUIT and CondicionIVA 1 inserted above must appear in the receipt as printed here,
        ' even though the phone, notes and e-mail columns are null.
        Assert.Contains("CUIT: 20-5  Cond. IVA: Responsable Inscripto", Recibo)
        Assert.DoesNotContain("Error en datos Clientes", Pantalla.Mensajes)
    End Sub

    <Fact>
    Public Sub RecalcularUnaDeudaNoTocaLasVentasDeOtroCliente()
        Arrancar()
        ' Two account customers start with a balance of 0, and each gets one sale of 100.
        Sql("INSERT INTO Clientes (Codigo, Nombre, CuentaCorriente, Saldo) VALUES (5, 'Juan', 1, 0);" &
            "INSERT INTO Clientes (Codigo, Nombre, CuentaCorriente, Saldo) VALUES (6, 'Ana', 1, 0)")
        VenderACuenta(5)
        VenderACuenta(6)
        ' Agua goes up to 110; Juan's debt is recalculated and only his sale is repriced.
        Sql("UPDATE Articulos SET PrecioFactura=110")
        Menu(Function(p) p.DeudasClientesToolStripMenuItem)
        Pantalla.Esperar(Function() Abierta(Of DeudasClientes)() IsNot Nothing)
        ' Four answers are queued, in order, for the message boxes shown while the debts form
        ' opens.
        Pantalla.ContestarMensaje(DialogResult.OK)
        Pantalla.ContestarMensaje(DialogResult.OK)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.ContestarMensaje(DialogResult.OK)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of DeudasClientes)()
                          ' Juan's row is found by its Codigo column rather than its position,
                          ' then made current and clicked before Button9 recalculates.
                          Dim Fila = f.grdDataGrid.Rows.Cast(Of DataGridViewRow)().First(Function(r) Val(r.Cells("Codigo").Value) = 5)
                          f.grdDataGrid.CurrentCell = Fila.Cells(0)
                          Evento(f.grdDataGrid, "OnCellClick", New DataGridViewCellEventArgs(0, Fila.Index))
                          f.Button9.PerformClick()
                      End Sub)
        Mensaje("Proceso Completo")
        ' Historico is joined to Pagos by sale number, so each price is paired with its customer.
        ' Juan's line becomes 110 and Ana's stays 100.
        Assert.Equal("5:110;6:100", Sql("select group_concat(CodCliente || ':' || cast(PrecioVenta as integer), ';') from (select Pagos.CodCliente, Historico.PrecioVenta from Historico inner join Pagos on Historico.NroVenta = Pagos.CodVenta order by Pagos.CodCliente)"))
        ' TotalVenta in Pagos must follow the same split, 110 for Juan and 100 for Ana.
        Assert.Equal("5:110;6:100", Sql("select group_concat(CodCliente || ':' || cast(TotalVenta as integer), ';') from (select * from Pagos order by CodCliente)"))
    End Sub

    <Fact>
    Public Sub BorrarUnaVentaDevuelveStockYSaldo()
        Arrancar()
        Sql("INSERT INTO Clientes (Codigo, Nombre, CuentaCorriente, Saldo) VALUES (5, 'Juan', 1, 30)")
        VenderACuenta(5)
        ' After the account sale the stock is 9 and the balance is 130, so the delete must bring
        ' them back to 10 and 30.
        Assert.Equal(9.0, CDbl(Sql("select Stock from Articulos")))
        Menu(Function(p) p.PagosToolStripMenuItem)
        Pantalla.Esperar(Function() Abierta(Of VisorPagosVentas)() IsNot Nothing)
        ' Answers Yes to the question the sales viewer asks when it opens.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorPagosVentas)()
                          Assert.Equal(1, f.grdDataGridPagos.Rows.Count)
                          ' Button8 deletes the selected sale. It is posted with BeginInvoke so
                          ' its confirmation is answered by Pantalla.
                          f.BeginInvoke(Sub() f.Button8.PerformClick())
                      End Sub)
        ' Waits until the grid is empty before reading the database.
        Pantalla.Esperar(Function() Abierta(Of VisorPagosVentas)().grdDataGridPagos.Rows.Count = 0)
        Assert.Equal(30D, CDec(Sql("select Saldo from Clientes where Codigo=5")))
        Assert.Equal(10.0, CDbl(Sql("select Stock from Articulos")))
        ' No Historico or Pagos row is left for the deleted sale.
        Assert.Equal("0:0", Sql("select (select count(*) from Historico) || ':' || (select count(*) from Pagos)"))
    End Sub

    <Fact>
    Public Sub BorrarUnaVentaDelUltimoSegundoDelDia()
        Arrancar()
        Sql("INSERT INTO Clientes (Codigo, Nombre, CuentaCorriente, Saldo) VALUES (5, 'Juan', 1, 30)")
        VenderACuenta(5)
        ' The sale was made at 23:59:59: the one-second range of the delete ends the next day.
        Dim Fecha = Now.ToString("yyyy-MM-dd") & " 23:59:59"
        ' Pagos and Historico both get the same last-second time, so the delete must match both
        ' tables within a range that runs past midnight.
        Sql("UPDATE Pagos SET Fecha=?", Fecha)
        Sql("UPDATE Historico SET Fecha=?", Fecha)
        Menu(Function(p) p.PagosToolStripMenuItem)
        Pantalla.Esperar(Function() Abierta(Of VisorPagosVentas)() IsNot Nothing)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorPagosVentas)()
                          f.BeginInvoke(Sub() f.Button8.PerformClick())
                      End Sub)
        ' Waits on Pagos itself, since the grid's refresh depends on the date range.
        Pantalla.Esperar(Function() CLng(Sql("select count(*) from Pagos")) = 0)
        Assert.Equal(30D, CDec(Sql("select Saldo from Clientes where Codigo=5")))
        Assert.Equal(10.0, CDbl(Sql("select Stock from Articulos")))
    End Sub

    <Fact>
    Public Sub DocumentosDeUnTipoConLaImpresora5()
        Arrancar()
        Global.PVentasNet.My.MySettings.Default.ImpresoraTickets = New System.Drawing.Printing.PrinterSettings().PrinterName
        ' Printer type 5 with the default printer lets a sale be saved as a Cotización. The second
        ' sale is two Aguas, 200.
        Sql("UPDATE ConfiguracionCaja SET Impresora=5 WHERE NroCaja=1")
        Vender(Agua)
        Pagar("100")
        Vender(Agua, Agua)
        Pagar("200", Sub(f) f.ComboDoc.Text = "Cotización")
        ' Pagos Ventas filtered by the quotes shows the quote alone, with its total.
        Menu(Function(p) p.PagosToolStripMenuItem)
        Pantalla.Esperar(Function() Abierta(Of VisorPagosVentas)() IsNot Nothing)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorPagosVentas)()
                          ' Filtering by Cotización must list only sale 2, leaving out the
                          ' ordinary sale 1, and show its total of 200.
                          f.TipoFacturaODocumento.Text = "Cotización"
                          f.Button1.PerformClick()
                          ' The new-row placeholder is skipped, and the CodVenta values are joined
                          ' so an extra row would show up in the text.
                          Assert.Equal("2", String.Join(";", f.grdDataGridPagos.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("CodVenta").Value)))
                          Assert.EndsWith("200,00", f.JRBtnNet6.Texto)
                      End Sub)
    End Sub

    <Fact>
    Public Sub ReintentarUnBorradoNoDevuelveDosVeces()
        Arrancar()
        Sql("INSERT INTO Clientes (Codigo, Nombre, CuentaCorriente, Saldo) VALUES (5, 'Juan', 1, 30)")
        VenderACuenta(5)
        ' The first delete of the sold items fails, as on a locked table; it is free again when the
        ' user answers to retry.
        Sql("CREATE TRIGGER Bloqueo BEFORE DELETE ON Historico BEGIN SELECT RAISE(ABORT, 'Tabla bloqueada'); END")
        Menu(Function(p) p.PagosToolStripMenuItem)
        Pantalla.Esperar(Function() Abierta(Of VisorPagosVentas)() IsNot Nothing)
        ' The Yes answers the viewer's opening question, and OK closes the error message for the
        ' failed delete.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.ContestarMensaje(DialogResult.OK)
        ' On the retry question, the trigger is dropped before the answer is set. The retried
        ' delete then succeeds and runs once.
        Pantalla.Contestar(Function(f)
                               If f.GetType().Name <> "MessageBoxForm" Then Return False
                               Sql("DROP TRIGGER Bloqueo")
                               f.DialogResult = DialogResult.Yes
                               Return True
                           End Function)
        ' Answers the next question after the retry.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorPagosVentas)()
                          f.BeginInvoke(Sub() f.Button8.PerformClick())
                      End Sub)
        Pantalla.Esperar(Function() CLng(Sql("select count(*) from Pagos")) = 0)
        ' The abort text from the trigger must have reached one of the shown messages.
        Assert.Contains("Tabla bloqueada", String.Join(" | ", Pantalla.Mensajes))
        ' The balance is returned only once: 130 − 100 = 30 rather than −70. The stock goes 9 → 10
        ' rather than 11.
        Assert.Equal(30D, CDec(Sql("select Saldo from Clientes where Codigo=5")))
        Assert.Equal(10.0, CDbl(Sql("select Stock from Articulos")))
    End Sub

    <Fact>
    Public Sub NotaDeCreditoDeUnaVenta()
        Arrancar()
        ' Two Aguas paid with 200 take the stock from 10 to 8.
        Vender(Agua, Agua)
        Pagar("200")
        Assert.Equal(8.0, CDbl(Sql("select Stock from Articulos")))
        Menu(Function(p) p.PagosToolStripMenuItem)
        Pantalla.Esperar(Function() Abierta(Of VisorPagosVentas)() IsNot Nothing)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorPagosVentas)()
                          ' Button10 opens the sale's detail lines for the credit note. The wait
                          ' after it needs VisorDetallesVentas to be visible.
                          f.BeginInvoke(Sub() f.Button10.PerformClick())
                      End Sub)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() IsNot Nothing)
        ' One of the two units is given back, in cash (the sale has no customer).
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorDetallesVentas)()
                          ' The first line is selected and its quantity set to 1 of its 2 units
                          ' before Button8 makes the note.
                          f.grdDataGridDetalles.Rows(0).Cells("Selección").Value = True
                          f.grdDataGridDetalles.Rows(0).Cells("Cantidad").Value = "1"
                          f.BeginInvoke(Sub() f.Button8.PerformClick())
                      End Sub)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() Is Nothing)
        ' The returned unit puts the stock back from 8 to 9.
        Assert.Equal(9.0, CDbl(Sql("select Stock from Articulos")))
        ' The note is the Pagos row with CodTipoFactura 9: paid −100, type 1 (cash), one article.
        Assert.Equal("1:-100:1:1", Sql("select CodVenta || ':' || Pago || ':' || CodTipoPago || ':' || cast(CantArticulos as integer) from Pagos where CodTipoFactura=9"))
        ' The returned line is stored in Historico with CodOperacion '-', negative units and a
        ' negative price.
        Assert.Equal("-1:-100", Sql("select cast(Unidades as integer) || ':' || PrecioVenta from Historico where CodOperacion='-'"))
    End Sub

    <Fact>
    Public Sub LaNotaDeCreditoDeUnTicketImprimeLoDevuelto()
        Arrancar()
        ' Printing goes to the machine's default printer, so the note's text can be read back.
        Global.PVentasNet.My.MySettings.Default.ImpresoraTickets = New System.Drawing.Printing.PrinterSettings().PrinterName
        ' On a landscape sheet the totals fall on the printed part of the page, clear of the red count.
        Global.PVentasNet.My.MySettings.Default.Apaisada = True
        ' A distinct description identifies the note's returned line in the printed text.
        Sql("UPDATE Articulos SET Descripcion='Soda Devuelta'")
        Vender(Agua)
        Pagar("100")
        Menu(Function(p) p.PagosToolStripMenuItem)
        Pantalla.Esperar(Function() Abierta(Of VisorPagosVentas)() IsNot Nothing)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorPagosVentas)()
                          f.BeginInvoke(Sub() f.Button10.PerformClick())
                      End Sub)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() IsNot Nothing)
        ' Taken just before the note is made, so only text printed from here on is searched.
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorDetallesVentas)()
                          ' Comprobante asks for the printed note along with the refund.
                          f.Comprobante.Checked = True
                          f.grdDataGridDetalles.Rows(0).Cells("Selección").Value = True
                          f.grdDataGridDetalles.Rows(0).Cells("Cantidad").Value = "1"
                          f.BeginInvoke(Sub() f.Button8.PerformClick())
                      End Sub)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() Is Nothing)
        ' The ticket's price of 100 includes its IVA of 21: the note pays back the 100 it stores.
        Dim Texto = TextoImpreso(Desde, "soda devuelta")
        ' The note stores −100, the full ticket price. It is neither 121 (100 plus its IVA of 21
        ' %) nor the price without IVA.
        Assert.Equal(-100D, CDec(Sql("select Pago from Pagos where CodTipoFactura=9")))
        ' Both printed totals show the 100 the note stores.
        Assert.Contains("Total Neto : $100,00", Texto)
        Assert.Contains("Efectivo : $100,00", Texto)
    End Sub
End Class
