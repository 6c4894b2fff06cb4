Imports System.IO
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' Pagos Ventas (VisorPagosVentas) beyond filter, delete and credit note: reprinting a document,
''' moving a sale to a customer's account, a stored quote turned into a sale, the export; and the
''' sold items in VisorDetallesVentas.
''' </summary>
Public Class VisorVentasTests
    Inherits PruebasDeCaja

    ' Fresh databases with the shop's data and one article (Agua of the brand Visor: price 100, IVA 21,
    ' stock 10); documents go to the default queue, the PDF printer.
    Protected Overrides Sub Arrancar()
        MyBase.Arrancar()
        Sql("UPDATE Marcas SET Marca='Visor'")
        Dim Cola = New System.Drawing.Printing.PrinterSettings().PrinterName
        MySettings.Default.Impresora = Cola
        MySettings.Default.ImpresoraTickets = Cola
    End Sub

    ' Opens Pagos Ventas from the menu, on today's documents.
    Private Function AbrirVisor() As VisorPagosVentas
        Menu(Function(p) p.PagosToolStripMenuItem)
        Pantalla.Esperar(Function() Abierta(Of VisorPagosVentas)() IsNot Nothing)
        Return Pantalla.EnUi(Function() Abierta(Of VisorPagosVentas)())
    End Function

    ' Clicks a button of a form; a modal dialog it opens runs on.
    Private Sub Pulsar(ByVal f As Form, ByVal Boton As Button)
        Pantalla.EnUi(Sub() f.BeginInvoke(Sub() Boton.PerformClick()))
    End Sub

    ' Makes the grid row whose column Columna holds Valor the current one.
    Private Sub Fila(ByVal Grilla As DataGridView, ByVal Columna As String, ByVal Valor As Object)
        Pantalla.EnUi(Sub() Grilla.CurrentCell = Grilla.Rows.Cast(Of DataGridViewRow)().First(Function(r) Val(r.Cells(Columna).Value) = Val(Valor)).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible))
    End Sub

    <Fact>
    Public Sub ReimprimirUnTicketYUnaFacturaA()
        Arrancar()
        Sql("INSERT INTO Clientes VALUES (5, 'Juan Visor', 'Calle 2', 'Rosario', 'Santa Fe', '555', 1, '-', '20-2-2', 0, 0, '2024-01-01 00:00:00', '-', 'DNI', '2', 0, 0, '-', '-', 0)")
        Vender(Agua, Agua)
        Pagar("200")
        Vender(Agua)
        Pagar("100", Sub(f)
                         f.ComboDoc.Text = "Factura A"
                         f.CodigoCliente.Text = "5"
                         Tecla(f.CodigoCliente, Keys.Enter)
                     End Sub)
        Dim v = AbrirVisor()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Fila(v.grdDataGridPagos, "CodVenta", 1)
        Pulsar(v, v.Button9)
        Dim Texto = TextoImpreso(Desde, "visor agua")
        Assert.Contains("COPIA", Texto)
        Assert.Contains("Ticket N°:0000-1", Texto)
        Assert.Equal(2, Texto.Split({"visor agua"}, StringSplitOptions.None).Length - 1)
        Desde = DateTime.Now.AddSeconds(-1)
        Fila(v.grdDataGridPagos, "CodVenta", 2)
        Pulsar(v, v.Button9)
        Texto = TextoImpreso(Desde, "Juan Visor")
        Assert.Contains("Factura A N°:0000-2", Texto)
        Assert.Contains("$82,64", Texto)
    End Sub

    <Fact>
    Public Sub ReimprimirLaNotaDeCreditoDeUnaVenta()
        Arrancar()
        Vender(Agua, Agua)
        Pagar("200")
        Dim v = AbrirVisor()
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pulsar(v, v.Button10)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() IsNot Nothing)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorDetallesVentas)()
                          f.grdDataGridDetalles.Rows(0).Cells("Selección").Value = True
                          f.grdDataGridDetalles.Rows(0).Cells("Cantidad").Value = "1"
                          f.BeginInvoke(Sub() f.Button8.PerformClick())
                      End Sub)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() Is Nothing)
        ' Sale 1 now holds two documents, the ticket and the credit note: the second is chosen.
        Pantalla.EnUi(Sub() v.Button1.PerformClick())
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.ContestarInputBox("2")
        Pulsar(v, v.Button9)
        Dim Texto = TextoImpreso(Desde, "visor agua")
        Assert.Contains("Nota de Crédito N°:0000-1", Texto)
        Assert.Matches("visor agua botella 500 cc +-1 ", Texto)
    End Sub

    <Fact>
    Public Sub ReimprimirUnTicketDeVariasPaginasSumaTodosSusArticulos()
        Arrancar()
        MySettings.Default.Ticketera = True
        MySettings.Default.TicketeraUSB = MySettings.Default.ImpresoraTickets
        Sql("UPDATE Articulos SET Stock=100")
        Vender(Enumerable.Repeat(Agua, 80).ToArray())
        Pagar("8000")
        Dim v = AbrirVisor()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pulsar(v, v.Button9)
        ' The ticket printer's copy runs onto a second page; its subtotal counts the 80 items.
        Dim Texto = TextoImpreso(Desde, "* Copia Ticket *")
        Assert.Contains("SubTotal : $8.000,00", Texto)
    End Sub

    <Fact>
    Public Sub ReimprimirUnaFacturaADeUnPrecioAltoMuestraSuNetoExacto()
        Arrancar()
        Sql("INSERT INTO Clientes VALUES (5, 'Juan Alto', 'Calle 2', 'Rosario', 'Santa Fe', '555', 1, '-', '20-2-2', 0, 0, '2024-01-01 00:00:00', '-', 'DNI', '2', 0, 0, '-', '-', 0)")
        Sql("UPDATE Articulos SET PrecioFactura=500000")
        Vender(Agua)
        Pagar("500000", Sub(f)
                            f.ComboDoc.Text = "Factura A"
                            f.CodigoCliente.Text = "5"
                            Tecla(f.CodigoCliente, Keys.Enter)
                        End Sub)
        Dim v = AbrirVisor()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pulsar(v, v.Button9)
        ' 500.000 with IVA 21 is 413.223,14 net, as the sale printed it.
        Dim Texto = TextoImpreso(Desde, "Juan Alto")
        Assert.Contains("$413.223,14", Texto)
    End Sub

    <Fact>
    Public Sub LaCopiaDeUnaNotaDeCreditoSumaElIvaUnaVez()
        Arrancar()
        ' On half a sheet the totals fall on the printed part of the page.
        MySettings.Default.MediaHoja = True
        Vender(Agua, Agua)
        Pagar("200")
        Dim v = AbrirVisor()
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pulsar(v, v.Button10)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() IsNot Nothing)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorDetallesVentas)()
                          f.grdDataGridDetalles.Rows(0).Cells("Selección").Value = True
                          f.grdDataGridDetalles.Rows(0).Cells("Cantidad").Value = "1"
                          f.BeginInvoke(Sub() f.Button8.PerformClick())
                      End Sub)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() Is Nothing)
        Pantalla.EnUi(Sub() v.Button1.PerformClick())
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.ContestarInputBox("2")
        Pulsar(v, v.Button9)
        ' The note of one Agua at 100 (IVA 21 included): 82,64 net and 17,36 IVA make the 100 returned.
        Dim Texto = TextoImpreso(Desde, "Nota de Crédito N°:0000-1")
        Assert.Contains("Total Neto : -$82,64", Texto)
        Assert.Contains("Total : -$100,00", Texto)
    End Sub

    <Fact>
    Public Sub LaNotaDeCreditoDeUnaFacturaAMuestraElNetoSinIva()
        Arrancar()
        Sql("INSERT INTO Clientes VALUES (5, 'Juan Nota', 'Calle 2', 'Rosario', 'Santa Fe', '555', 1, '-', '20-2-2', 0, 0, '2024-01-01 00:00:00', '-', 'DNI', '2', 0, 0, '-', '-', 0)")
        Vender(Agua)
        Pagar("100", Sub(f)
                         f.ComboDoc.Text = "Factura A"
                         f.CodigoCliente.Text = "5"
                         Tecla(f.CodigoCliente, Keys.Enter)
                     End Sub)
        Dim v = AbrirVisor()
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pulsar(v, v.Button10)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() IsNot Nothing)
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.ContestarInputBox("1")
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of VisorDetallesVentas)()
                          f.Comprobante.Checked = True
                          f.grdDataGridDetalles.Rows(0).Cells("Selección").Value = True
                          f.grdDataGridDetalles.Rows(0).Cells("Cantidad").Value = "1"
                          f.BeginInvoke(Sub() f.Button8.PerformClick())
                      End Sub)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() Is Nothing)
        ' The note of one Agua at 100 with IVA 21: unit price and subtotal without IVA, 82,64.
        Dim Texto = TextoImpreso(Desde, "Juan Nota")
        Assert.Matches("\$82,64 +-\$82,64 +21,00", Texto)
    End Sub

    <Fact>
    Public Sub UnaVentaPasaALaCuentaDeSuCliente()
        Arrancar()
        Sql("INSERT INTO Clientes (Codigo, Nombre, CuentaCorriente, Saldo) VALUES (5, 'Juan', 1, 30)")
        Vender(Agua)
        Pagar("150", Sub(f)
                         f.CodigoCliente.Text = "5"
                         Tecla(f.CodigoCliente, Keys.Enter)
                     End Sub)
        Dim v = AbrirVisor()
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pulsar(v, v.Button11)
        ' The amount kept (paid less the change) goes on the customer's account.
        Pantalla.Esperar(Function() CLng(Sql("select CodTipoPago from Pagos")) = 2)
        Assert.Equal("2:5", Sql("select CodTipoPago || ':' || CodCliente from Pagos"))
        Assert.Equal(130D, CDec(Sql("select Saldo from Clientes where Codigo=5")))
    End Sub

    <Fact>
    Public Sub UnaCotizacionGuardadaSeVende()
        Arrancar()
        Vender(Agua)
        Pagar("100", Sub(f) f.ComboDoc.Text = "Cotización")
        Assert.Equal(10.0, CDbl(Sql("select Stock from Articulos")))
        Dim v = AbrirVisor()
        Pulsar(v, v.Button13)
        Pantalla.Esperar(Function() Abierta(Of PagoVentas)() IsNot Nothing)
        Pagar("100", Sub(f) f.ComboDoc.Text = "Ticket")
        ' The quote stays; the sale takes the next number, as a ticket, and its stock.
        Assert.Equal("1:5:100;2:0:100", Sql("select group_concat(CodVenta || ':' || CodTipoFactura || ':' || Pago, ';') from (select * from Pagos order by CodVenta)"))
        Assert.Equal("1:100;2:100", Sql("select group_concat(NroVenta || ':' || PrecioVenta, ';') from (select * from Historico order by NroVenta)"))
        Assert.Equal(9.0, CDbl(Sql("select Stock from Articulos")))
    End Sub

    <Fact>
    Public Sub ExportarLosDocumentos()
        Arrancar()
        Vender(Agua)
        Pagar("150")
        Dim v = AbrirVisor()
        Dim Antes = DateTime.Now.AddSeconds(-1)
        Pantalla.EnUi(Sub() v.ExportarAExcel.PerformClick())
        ' The newest spreadsheet holding this grid's columns: the sale's row, with its payment type and document.
        Dim Texto = TextoExportado(Antes, "<th>CodVenta</th>")
        Assert.Contains("<td>150</td><td>50</td>", Texto)
        Assert.Contains("<td>Efectivo</td><td>Ticket</td></tr>", Texto)
    End Sub

    <Fact>
    Public Sub DetallesDeUnaVentaYSusFiltros()
        Arrancar()
        Sql("INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, PrecioFactura, IVA) VALUES ('15', 1, 1, 1, 'Soda', 1, 1, 5, 40, 21)")
        Vender(Agua, "15")
        Pagar("140")
        Vender(Agua)
        Pagar("100")
        Dim v = AbrirVisor()
        Fila(v.grdDataGridPagos, "CodVenta", 1)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pulsar(v, v.Button3)
        Pantalla.Esperar(Function() Abierta(Of VisorDetallesVentas)() IsNot Nothing)
        Dim d = Pantalla.EnUi(Function() Abierta(Of VisorDetallesVentas)())
        Dim Lineas = Function() Pantalla.EnUi(Function() String.Join(";", d.grdDataGridDetalles.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("NroVenta").Value & ":" & r.Cells("CodBarras").Value)))
        Assert.Equal("1:" & Agua & ";1:15", Lineas())
        ' The whole day, then one article.
        Pantalla.EnUi(Sub() d.Button4.PerformClick())
        Assert.Equal("2:" & Agua & ";1:" & Agua & ";1:15", Lineas())
        Pantalla.EnUi(Sub()
                          d.Producto.Text = Agua
                          d.Button1.PerformClick()
                      End Sub)
        Assert.Equal("2:" & Agua & ";1:" & Agua, Lineas())
        Assert.Equal("Items: 2|Unidades: 2|Total: $200,00", Pantalla.EnUi(Function() d.JrBtnNet1.Texto & "|" & d.JrBtnNet2.Texto & "|" & d.JRBtnNet6.Texto))
    End Sub

    <Fact>
    Public Sub UnaVentaSinClientePasaALaCuentaDeUnClienteNuevo()
        Arrancar()
        Vender(Agua)
        Pagar("100")
        ' The customer form is open from the menu too.
        Menu(Function(p) p.Clientes)
        Pantalla.Esperar(Function() Abierta(Of ABMClientes)() IsNot Nothing)
        Dim v = AbrirVisor()
        ' The customer form opens as a dialog, where Enter in a field moves on while adding (so the
        ' Agregar of AltaDeCliente does nothing); the customer added there is then chosen from the list.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pulsar(v, v.Button11)
        Pantalla.Esperar(Function() If(Abierta(Of ABMClientes)()?.Modal, False))
        Pantalla.EnUi(Sub()
                          Dim c = Abierta(Of ABMClientes)()
                          c.cmdAdd.PerformClick()
                          Tecla(c.CondIVA, Keys.Enter)
                      End Sub)
        AltaDeCliente("Ana")
        ABMTests.Elegir("Ana")
        Pantalla.Esperar(Function() CLng(Sql("select CodTipoPago from Pagos")) = 2)
        Assert.Equal("2:1", Sql("select CodTipoPago || ':' || CodCliente from Pagos"))
        Assert.Equal(100D, CDec(Sql("select Saldo from Clientes where Codigo=1")))
        ' The menu opens the customer form again.
        Menu(Function(p) p.Clientes)
        Pantalla.Esperar(Function() Abierta(Of ABMClientes)() IsNot Nothing)
    End Sub
End Class
