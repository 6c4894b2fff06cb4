Imports System.IO
Imports System.Reflection
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' The purchase till's own keys (F8 search, scale labels, F4 employee, Ctrl+Z zoom, F6), the purchase
''' document it prints, and the purchase documents viewer: delete, reprint and export.
''' </summary>
Public Class CajaComprasTests
    Inherits PruebasDeCaja

    ' Fresh databases with the shop, one supplier (7, balance 100) and two of its articles; documents
    ' go to the default (PDF) printer.
    Protected Overrides Sub Arrancar()
        ' Pantalla.Arrancar gives the folder of the fresh databases, and Carpeta keeps it for the
        ' rest of the test; the settings below are written through Pantalla.EnUi, as every form
        ' access in these tests is.
        Carpeta = Pantalla.Arrancar()
        Pantalla.EnUi(Sub()
                          MySettings.Default.PuertoUSB = True
                          MySettings.Default.Apaisada = False
                          ' A new PrinterSettings reports the default printer's name, and the
                          ' ticket printer is set to the same name, so the purchase document and
                          ' the ticket both go to one printer.
                          MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
                          MySettings.Default.ImpresoraTickets = MySettings.Default.Impresora
                          MySettings.Default.IVA = "IVA"
                          MySettings.Default.IT = "CUIT"
                          MySettings.Default.NCF = "0000"
                      End Sub)
        ' The batch has one ? mark: the Imagen of article 1001, bound to the single value passed
        ' after the SQL. Only 1001 gets a picture, which the Ctrl+Z test needs. Later checks count
        ' from these numbers: supplier 7 has balance 100; 1001 has stock 5 and cost 10; 1002 has
        ' stock 30 and cost 4; 2400123 has stock 8 and cost 5.
        Sql("INSERT INTO Rubros (Codigo, Rubro) VALUES (1, 'Almacen'); INSERT INTO Marcas (Codigo, Marca) VALUES (1, 'Marca');" &
            "INSERT INTO Envases (Codigo, Envase) VALUES (1, 'Caja'); INSERT INTO Unidades (Codigo, Unidad) VALUES (1, 'gr');" &
            "INSERT INTO Secciones (Codigo, Seccion) VALUES (1, 'General');" &
            "INSERT INTO ConfigComercio VALUES ('Almacen Sur', 'Mitre 1', 'Rosario', 'Santa Fe', '2000', '4400', 1, '30-1', '11', 'a@b.ar', '1', '24');" &
            "INSERT INTO Proveedores VALUES (7, 'Distribuidora', 'Juan', 'Calle 2', 'Rosario', 'Santa Fe', '4401', 1, '20-1', 1, 100, '2024-01-01 00:00:00', 'd@e.ar', '');" &
            "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, Costo, CantidadXUnidad, Utilidades, PrecioFactura, IVA, CodProveedor, Imagen) VALUES ('1001', 1, 1, 1, 'Yerba', 1, 1, 5, 10, '500', 50, 15, 21, 7, ?);" &
            "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, Costo, CantidadXUnidad, Utilidades, PrecioFactura, IVA, CodProveedor) VALUES ('1002', 1, 1, 1, 'Azucar', 1, 1, 30, 4, '1000', 25, 5, 21, 7);" &
            "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, Costo, CantidadXUnidad, Utilidades, PrecioFactura, IVA, CodProveedor) VALUES ('2400123', 1, 1, 1, 'Queso', 1, 1, 8, 5, '1', 50, 8, 21, 7);" &
            "INSERT INTO Vendedores (Codigo, Nombre, Apellido) VALUES (3, 'Ana', 'Diaz')", Imagen())
    End Sub

    ' A 40 x 30 PNG, as an article's picture.
    Private Shared Function Imagen() As Byte()
        ' The bitmap is 40 by 30 pixels, the size the Zoom test expects to read back from the zoom
        ' form's picture.
        Using Bmp As New Drawing.Bitmap(40, 30), ms As New MemoryStream()
            Bmp.Save(ms, Drawing.Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' The menu item is clicked on the UI thread, and then the default CajaCompras instance held by
    ''' MyProject.Forms is returned, so the caller drives the same form the menu opened.
    ''' </summary>
    Private Function AbrirCompras() As CajaCompras
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.ComprasToolStripMenuItem.PerformClick())
        Return Pantalla.EnUi(Function() MyProject.Forms.CajaCompras)
    End Function

    ' Two of 1001 and one of 1002 on a till that prints its document, updates stock and leaves costs, paid
    ' to supplier 7's account (Documento is the document's index in the list); returns the print time.
    Private Function Comprar(Optional ByVal Documento As Integer = 0) As DateTime
        ' Desde is taken one second before anything is entered, so a document printed in the same
        ' second as the purchase still counts as printed after it.
        Dim Caja = AbrirCompras()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.EnUi(Sub()
                          ' The check boxes are set before any line goes in: stock is updated,
                          ' costs and prices stay as they are, indirect stock is off and the
                          ' listing is printed.
                          Caja.ActualizarStock.Checked = True
                          Caja.ActualizarCostosyPrecios.Checked = False
                          Caja.StockIndirecto.Checked = False
                          Caja.ImprimirListado.Checked = True
                          ' For each code, Enter in the barcode box loads the article. The
                          ' quantity is 2 for 1001 and 1 for 1002, and Enter on the price accepts
                          ' the offered cost. Stock becomes 5+2=7 and 30+1=31, and the supplier's
                          ' balance becomes 100 + 2×10 + 1×4 = 124.
                          For Each Codigo In {"1001", "1002"}
                              Caja.CodigoBarras.Text = Codigo
                              Pulsar(Caja.CodigoBarras, ChrW(13))
                              Caja.BuffCantidad.Text = If(Codigo = "1001", "2", "1")
                              Pulsar(Caja.BuffCantidad, ChrW(13))
                              Pulsar(Caja.BuffPrecio, ChrW(13))
                          Next
                      End Sub)
        ' This answer is registered before F9 so it is ready when the payment list opens. It
        ' selects the row whose first cell reads "Cuenta Corriente" and presses Return on the
        ' grid.
        Pantalla.Contestar(Of ItemSel)(Sub(s)
                                           s.DataGrid1.CurrentCell = s.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "Cuenta Corriente").Cells(0)
                                           Tecla(s.DataGrid1, Keys.Return)
                                       End Sub)
        ' BeginInvoke posts the steps to the form's message queue, so they run once the form is
        ' processing messages and not inside the call that hands the form over.
        Pantalla.Contestar(Of PagoCompras)(Sub(p) p.BeginInvoke(New Action(Sub()
                                                                              p.MediaHoja.Checked = True
                                                                              ' Documento picks the document type by position: the
                                                                              ' tests pass 1 for Factura A and 5 for a quote, and
                                                                              ' the default 0 is the ticket.
                                                                              p.ComboDoc.SelectedIndex = Documento
                                                                              p.JrBtnNet2.PerformClick()
                                                                              Pulsar(p.TextBox1, ChrW(13))
                                                                              ' Supplier code 7 is typed and confirmed with Enter,
                                                                              ' so the account payment is charged to that
                                                                              ' supplier; F9 then closes the payment form.
                                                                              p.TextBox4.Text = "7"
                                                                              Pulsar(p.TextBox4, ChrW(13))
                                                                              Tecla(p, Keys.F9)
                                                                          End Sub)))
        ' F9 on the till starts the whole payment path, and the ItemSel and PagoCompras answers
        ' above are used along it.
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F9))
        ' HistoricoCompras holds one row per article line, so two rows show that both lines were
        ' recorded.
        Assert.Equal(2L, Sql("select count(*) from HistoricoCompras"))
        Return Desde
    End Function

    ' Opens Pagos Compras with today's purchase selected.
    Private Function AbrirDocumentos() As VisorPagosCompras
        ' Only a visible cell is made current, because DataGridView refuses a CurrentCell in a
        ' hidden column. Row 0 is the purchase just made, since the databases are fresh.
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.PagosComprasToolStripMenuItem1.PerformClick())
        Dim Documentos As VisorPagosCompras = Pantalla.EnUi(Function() MyProject.Forms.VisorPagosCompras)
        Pantalla.EnUi(Sub() Documentos.grdDataGrid.CurrentCell = Documentos.grdDataGrid.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible))
        Return Documentos
    End Function

    ''' <summary>
    ''' Control's protected OnKeyPress is called through reflection, so the control's KeyPress
    ''' handlers run as if the key had been typed; ChrW(13) stands for Enter.
    ''' </summary>
    Private Sub Pulsar(ByVal Control As Control, ByVal Tecla As Char)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Control, {New KeyPressEventArgs(Tecla)})
    End Sub

    <Fact>
    Public Sub BusquedaF8YEtiquetaDeBalanza()
        Arrancar()
        ' UsarBalanzaImpresora is switched on before the till opens, and it makes the till read a
        ' code that starts with 24 as a scale label.
        Pantalla.EnUi(Sub() MySettings.Default.UsarBalanzaImpresora = True)
        Dim Caja = AbrirCompras()
        ' F8: the article list, Azucar chosen with Enter; its line goes in at its cost.
        Pantalla.Contestar(Of ItemSel)(Sub(s)
                                           ' In the F8 list, the row whose CodBarras is 1002 is
                                           ' made current and Return picks it.
                                           s.DataGrid1.CurrentCell = s.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("CodBarras").Value) = "1002").Cells(0)
                                           Tecla(s.DataGrid1, Keys.Return)
                                       End Sub)
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F8))
        Assert.Equal("1002", Pantalla.EnUi(Function() Caja.BuffCodigo.Text))
        ' A scale label of the prefix 24: article 2400123, 012,50 of it at a cost of 5, so 2,5 units;
        ' Enter through unit price, quantity and price as the till leads.
        Pantalla.EnUi(Sub()
                          ' Enter on the price commits the 1002 line at its cost of 4 and quantity
                          ' 1. After that, the label is entered and each field is confirmed with
                          ' Enter.
                          Pulsar(Caja.BuffPrecio, ChrW(13))
                          Caja.CodigoBarras.Text = "2400123012506"
                          Pulsar(Caja.CodigoBarras, ChrW(13))
                          Pulsar(Caja.BuffPrecioUnidad, ChrW(13))
                          Pulsar(Caja.BuffCantidad, ChrW(13))
                          Pulsar(Caja.BuffPrecio, ChrW(13))
                      End Sub)
        ' The lines come back in NroOrden order as code|quantity|unit price|purchase price. The
        ' label line is 12.50 / 5 = 2.5 units at 5 each, and the total is 4 + 12.5 = 16.5.
        Assert.Equal("1002|1.0|4|4;2400123012506|2.5|5|12.5", Sql("select group_concat(CodBarras||'|'||Cantidad||'|'||PrecioUnitario||'|'||PrecioCompra, ';') from (select * from Compras order by NroOrden)"))
        Assert.Equal("Total: " & Format(16.5, "C2"), Pantalla.EnUi(Function() Caja.JRBtnNet6.Texto))
        ' Paid in cash with stock updated: the label's units go to the scale article.
        Pantalla.EnUi(Sub() Caja.ActualizarStock.Checked = True)
        Pantalla.Contestar(Of PagoCompras)(Sub(p) p.BeginInvoke(New Action(Sub()
                                                                              Pulsar(p.TextBox1, ChrW(13))
                                                                              Tecla(p, Keys.F9)
                                                                          End Sub)))
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F9))
        ' Stock, sorted by CodBarras: 1002 goes from 30 to 31, and the scale article goes from 8
        ' to 8 + 2.5 = 10.5.
        Assert.Equal("31.0;10.5", Sql("select group_concat(Stock, ';') from (select Stock from Articulos where CodBarras in ('1002', '2400123') order by CodBarras)"))
    End Sub

    <Fact>
    Public Sub EtiquetaDeBalanzaSinArticuloYLuegoUnCodigoComun()
        Arrancar()
        Sql("INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, Costo, CantidadXUnidad, Utilidades, PrecioFactura, IVA, CodProveedor) VALUES ('7790000000001', 1, 1, 1, 'Arroz', 1, 1, 4, 3, '1000', 25, 4, 21, 7)")
        Pantalla.EnUi(Sub() MySettings.Default.UsarBalanzaImpresora = True)
        Dim Caja = AbrirCompras()
        ' A label of the prefix 24 whose article is not on file: the article list opens and is closed.
        Pantalla.Contestar(Of ItemSel)(Sub(s) s.Close())
        Pantalla.Contestar(Of ItemSel)(Sub(s) s.Close())
        Pantalla.EnUi(Sub()
                          ' The label has prefix 24, but no article 2499999 is on file.
                          Caja.CodigoBarras.Text = "2499999012506"
                          Pulsar(Caja.CodigoBarras, ChrW(13))
                      End Sub)
        ' An ordinary code of 13 digits then finds its own article.
        Pantalla.EnUi(Sub()
                          Caja.CodigoBarras.Text = "7790000000001"
                          Pulsar(Caja.CodigoBarras, ChrW(13))
                      End Sub)
        ' The 13-digit code 7790000000001 does not start with 24, so it is looked up as a plain
        ' code and loads its own article.
        Assert.Equal("7790000000001", Pantalla.EnUi(Function() Caja.BuffCodigo.Text))
    End Sub

    <Fact>
    Public Sub ResponsableF4ZoomYCancelarSinLineas()
        Arrancar()
        Dim Caja = AbrirCompras()
        ' F4: the staff list; Ana (3) is kept as the till's buyer.
        Pantalla.Contestar(Of ItemSel)(Sub(s)
                                           ' In the F4 staff list, the row with Codigo 3 is made
                                           ' current and Return keeps it.
                                           s.DataGrid1.CurrentCell = s.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("Codigo").Value) = "3").Cells(0)
                                           Tecla(s.DataGrid1, Keys.Return)
                                       End Sub)
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F4))
        ' The chosen buyer is saved in ConfiguracionCaja for till 1, and the till's button shows
        ' it too.
        Assert.Equal("3|Ana", Sql("select NroVendedor||'|'||NomVendedor from ConfiguracionCaja where NroCaja=1"))
        Assert.Equal("(F4) Responsable N°: 3 Ana", Pantalla.EnUi(Function() Caja.Compradores.Texto))
        ' Ctrl+Z shows the picture of the article on screen, full size.
        Dim Tamaño As Drawing.Size
        ' Tamaño is written from the handler, and the handler then closes the zoom form, so its
        ' value can be checked after the key press returns.
        Pantalla.Contestar(Of Zoom)(Sub(z)
                                        Tamaño = z.Image1.Image.Size
                                        z.Close()
                                    End Sub)
        Pantalla.EnUi(Sub()
                          Caja.CodigoBarras.Text = "1001"
                          Pulsar(Caja.CodigoBarras, ChrW(13))
                          ' Ctrl+Z is pressed after 1001 is loaded, because 1001 is the only
                          ' article given a picture.
                          Tecla(Caja, Keys.Z Or Keys.Control)
                      End Sub)
        Assert.Equal(New Drawing.Size(40, 30), Tamaño)
        ' F6 with no line entered: nothing to cancel.
        Pantalla.EnUi(Sub() Tecla(Caja, Keys.F6))
        ' The recorded messages are exactly these two: the notice that till 1 is added to the
        ' database, then the one from F6 with no lines.
        Assert.Equal({"Se agregará a la base de datos la caja nº 1", "¡No Existen Registros Activos!"}, Pantalla.Mensajes.ToArray())
    End Sub

    <Fact>
    Public Sub ReintentarUnaLineaNoLaSumaDosVeces()
        Arrancar()
        Dim Caja = AbrirCompras()
        ' The first insert of the line fails, as on a locked table; it is free again when the user
        ' answers to retry.
        Sql("CREATE TRIGGER Bloqueo BEFORE INSERT ON Compras BEGIN SELECT RAISE(ABORT, 'Tabla bloqueada'); END")
        ' Two answers are queued: an OK, and a handler for the box of type MessageBoxForm. That
        ' handler drops the trigger and then answers Yes, so the retried insert goes through.
        Pantalla.ContestarMensaje(DialogResult.OK)
        Pantalla.Contestar(Function(f)
                               ' Any other form returns False and is left for the other answers.
                               If f.GetType().Name <> "MessageBoxForm" Then Return False
                               Sql("DROP TRIGGER Bloqueo")
                               f.DialogResult = DialogResult.Yes
                               Return True
                           End Function)
        Pantalla.EnUi(Sub()
                          Caja.CodigoBarras.Text = "1002"
                          Pulsar(Caja.CodigoBarras, ChrW(13))
                          Pulsar(Caja.BuffCantidad, ChrW(13))
                          Pulsar(Caja.BuffPrecio, ChrW(13))
                      End Sub)
        Assert.Contains("Tabla bloqueada", String.Join(" | ", Pantalla.Mensajes))
        ' Only one Compras row exists, NroOrden 1 with price and subtotal 4, and the total and
        ' item count agree, so the failed attempt added nothing.
        Assert.Equal("1|4|4", Sql("select group_concat(NroOrden||'|'||PrecioCompra||'|'||SubTotal) from Compras"))
        Assert.Equal("Total: " & Format(4, "C2") & " Items: 1", Pantalla.EnUi(Function() Caja.JRBtnNet6.Texto & " " & Caja.Items.Texto))
    End Sub

    <Fact>
    Public Sub CompraConFacturaAImpresa()
        Arrancar()
        ' With NroCompra set to 41, the document printed next shows 0000-41.
        Sql("UPDATE ConfiguracionCaja SET NroCompra=41")
        Dim Desde = Comprar(1)
        Dim Documento = TextoImpreso(Desde, "Factura A N°:0000-41")
        Assert.Contains("Factura A N°:0000-41", Documento)
        Assert.Contains("Distribuidora", Documento)
        ' Exactly one supplier payment is recorded with CodTipoFactura 1, the Factura A chosen by
        ' Comprar(1).
        Assert.Equal(1L, Sql("select count(*) from PagosProveedores where CodTipoFactura=1"))
    End Sub

    <Fact>
    Public Sub FacturaADeUnProveedorSinCorreoNiNotas()
        Arrancar()
        ' Email and Observaciones are both made NULL, so the invoice is built from a supplier with
        ' those fields empty.
        Sql("UPDATE Proveedores SET Email=NULL, Observaciones=NULL")
        ' Answers for the error boxes a failed supplier lookup would show.
        Pantalla.ContestarMensaje(DialogResult.OK)
        Pantalla.ContestarMensaje(DialogResult.OK)
        Dim Desde = Comprar(1)
        Assert.Contains("Distribuidora", TextoImpreso(Desde, "Factura A N°"))
        Assert.DoesNotContain("Error en datos Proveedores", Pantalla.Mensajes)
    End Sub

    <Fact>
    Public Sub BorrarUnaCompraDevuelveStockYSaldo()
        Arrancar()
        Comprar()
        ' After the purchase, stock is 7 and 31 and the balance is 124, as Comprar's lines
        ' produce.
        Assert.Equal("7.0|31.0|124", Sql("select group_concat(Stock, '|') || '|' || (select Saldo from Proveedores) from (select Stock from Articulos where CodBarras in ('1001','1002') order by CodBarras)"))
        Dim Documentos = AbrirDocumentos()
        ' Yes confirms the deletion that Button8 asks about. Stock and balance then go back to 5,
        ' 30 and 100, both tables are emptied and the grid has no rows.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() Documentos.Button8.PerformClick())
        Assert.Equal("5.0|30.0|100", Sql("select group_concat(Stock, '|') || '|' || (select Saldo from Proveedores) from (select Stock from Articulos where CodBarras in ('1001','1002') order by CodBarras)"))
        Assert.Equal(0L, Sql("select (select count(*) from HistoricoCompras) + (select count(*) from PagosProveedores)"))
        Assert.Equal(0, Pantalla.EnUi(Function() Documentos.grdDataGrid.RowCount))
    End Sub

    <Fact>
    Public Sub BorrarUnaCotizacionDeCompraNoTocaStockNiSaldo()
        Arrancar()
        ' A quote (document 5) on the account changes neither stock nor balance.
        Comprar(5)
        ' Right after the quote, stock and balance are still the starting 5, 30 and 100.
        Assert.Equal("5.0|30.0|100", Sql("select group_concat(Stock, '|') || '|' || (select Saldo from Proveedores) from (select Stock from Articulos where CodBarras in ('1001','1002') order by CodBarras)"))
        ' A later start reads the till's document, the ticket (0); the quote is then deleted.
        Pantalla.EnUi(Sub() InicioCarga.TipoDocImpreso = 0)
        Dim Documentos = AbrirDocumentos()
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() Documentos.Button8.PerformClick())
        Assert.Equal("5.0|30.0|100", Sql("select group_concat(Stock, '|') || '|' || (select Saldo from Proveedores) from (select Stock from Articulos where CodBarras in ('1001','1002') order by CodBarras)"))
        Assert.Equal(0L, Sql("select (select count(*) from HistoricoCompras) + (select count(*) from PagosProveedores)"))
    End Sub

    <Fact>
    Public Sub BorrarUnaCompraDelUltimoSegundoDelDia()
        Arrancar()
        Comprar()
        ' The purchase recorded at 23:59:59 today: its one-second window ends on the next day.
        Dim Fecha = Today.ToString("yyyy-MM-dd") & " 23:59:59"
        Sql("UPDATE PagosProveedores SET Fecha=?", Fecha)
        Sql("UPDATE HistoricoCompras SET Fecha=?", Fecha)
        Dim Documentos = AbrirDocumentos()
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() Documentos.Button8.PerformClick())
        Assert.Equal("5.0|30.0|100", Sql("select group_concat(Stock, '|') || '|' || (select Saldo from Proveedores) from (select Stock from Articulos where CodBarras in ('1001','1002') order by CodBarras)"))
        Assert.Equal(0L, Sql("select (select count(*) from HistoricoCompras) + (select count(*) from PagosProveedores)"))
    End Sub

    <Fact>
    Public Sub ReimprimirTicketFacturaYPuertoSerieYExportar()
        Arrancar()
        Sql("UPDATE ConfiguracionCaja SET NroCompra=41")
        Comprar()
        Dim Documentos = AbrirDocumentos()
        ' A ticket on the ticket printer (Impresora 4), then the A/B/C/X layout (Impresora 1).
        Dim Desde = DateTime.Now.AddSeconds(-1)
        ' Impresora 4 sends the reprint to the ticket printer, and Impresora 1 below uses the
        ' A/B/C/X layout.
        Sql("UPDATE ConfiguracionCaja SET Impresora=4")
        Pantalla.EnUi(Sub() Documentos.Button9.PerformClick())
        Assert.Contains("Ticket N°:0000-41", TextoImpreso(Desde, "Duplicado del Ticket"))
        Desde = DateTime.Now.AddSeconds(-1)
        Sql("UPDATE ConfiguracionCaja SET Impresora=1")
        Pantalla.EnUi(Sub() Documentos.Button9.PerformClick())
        Dim Copia = TextoImpreso(Desde, "Proveedor: 7 Distribuidora")
        Assert.Contains("Proveedor: 7 Distribuidora", Copia)
        ' The reprint shows the balance after the purchase, 124, in currency format.
        Assert.Contains("Su Saldo en Cuenta Corriente es: " & Format(124, "C2"), Copia)
        ' The ticket through the serial port of the settings. Mono's SerialPort opens no pty (Open sets DTR,
        ' which a pty refuses), so the port here is one that is not there, and the till says so.
        Sql("UPDATE ConfiguracionCaja SET Impresora=4")
        Pantalla.EnUi(Sub()
                          MySettings.Default.PuertoUSB = False
                          ' Puerto is a path inside the test folder where no file is ever created,
                          ' so opening the port fails.
                          MySettings.Default.Puerto = Path.Combine(Carpeta, "ttyS9")
                          Documentos.Button9.PerformClick()
                      End Sub)
        Assert.Equal("Error al imprimir el Ticket, Avise al Programador y verifique su conexión a la impresora de tickets", Pantalla.Mensajes.Last())
        ' The error is the last message, and only two messages are recorded in this test.
        Assert.Equal(2, Pantalla.Mensajes.Count)
        ' Export: the grid as a sheet.
        Pantalla.EnUi(Sub() Documentos.Button10.PerformClick())
        ' The export writes a PVentasNet-*.xls file to the temp folder, and the newest one by
        ' write time is read, since earlier runs may have left others.
        Dim Hoja = New DirectoryInfo(Path.GetTempPath()).GetFiles("PVentasNet-*.xls").OrderBy(Function(a) a.LastWriteTime).Last()
        Assert.Contains("<td>41</td>", File.ReadAllText(Hoja.FullName))
        ' The sheet is an HTML table: one cell holds the purchase number 41, and the payment kind
        ' and document type sit in adjacent cells.
        Assert.Contains("<td>Cuenta Corriente</td><td>Ticket</td>", File.ReadAllText(Hoja.FullName))
    End Sub

End Class
