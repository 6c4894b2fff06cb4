Imports System.IO
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' The payment of a sale with no fiscal printer (Tipo de Impresora "no fiscal"): the ticket to the
''' ticket printer or to a serial port, the A and B/C/X invoices on plain or pre-printed paper and the
''' quote, checked by what reaches the printer (the PDF queue, or the other end of a pty pair).
''' </summary>
Public Class PagoVentasTests
    Inherits PruebasDeCaja

    ' Starts the program on fresh databases with the shop's data, one article (Agua: price 100, IVA 21,
    ' stock 10) and customer 5; the till prints its documents on a non-fiscal printer, and the
    ' printers of Configuración Impresoras are the default queue (the PDF printer).
    Protected Overrides Sub Arrancar()
        MyBase.Arrancar()
        Sql("INSERT INTO Clientes VALUES (5, 'Juan Perez', 'Calle 2', 'Rosario', 'Santa Fe', '555', 1, '-', '20-2-2', 0, 0, '2024-01-01 00:00:00', '-', 'DNI', '2', 0, 0, '-', '-', 0);" &
            "UPDATE ConfiguracionCaja SET Impresora=4, ImprimeTicket=1 WHERE NroCaja=1")
        Dim Pdf = New System.Drawing.Printing.PrinterSettings().PrinterName
        With MySettings.Default
            .ImpresoraTickets = Pdf
            .TicketeraUSB = Pdf
            .PuertoUSB = False
            .Ticketera = False
            .Combinado = False
            .PuertoSerie = False
        End With
    End Sub

    <Fact>
    Public Sub TicketEnLaImpresoraYEnLaTicketera()
        Arrancar()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        ' As Configuración Impresoras starts (USB port): the ticket on a page of the ticket printer.
        MySettings.Default.PuertoUSB = True
        Vender(Agua)
        Pagar("100", Sub(f) Assert.Equal("Ticket", f.ComboDoc.Text))
        Dim Texto = TextoImpreso(Desde, "Ticket N°:0000-1")
        Assert.Contains("bebidas marca agua botella 500 cc", Texto)
        ' A ticket printer (Ticketera): the narrow ticket, with the payment and the change.
        MySettings.Default.PuertoUSB = False
        MySettings.Default.Ticketera = True
        Vender(Agua)
        Pagar("150")
        Texto = TextoImpreso(Desde, "Ticket N°:0000-2")
        Assert.Contains("* Ticket *", Texto)
        Assert.Contains("Efectivo $150,00", Texto)
        Assert.Contains("Su Vuelto... $50,00", Texto)
        Assert.Equal("1:0:1;2:0:2", Sql("select group_concat(CodVenta || ':' || CodTipoFactura || ':' || NroTicket, ';') from (select * from Pagos order by CodVenta)"))
    End Sub

    <Fact>
    Public Sub PagoSinNumeroPideElPago()
        Arrancar()
        Vender(Agua)
        ' The payment box keeps a lone "-"; Enter on it asks for the payment again, and the sale is
        ' then paid as usual.
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of PagoVentas)()
                          f.Pago1.Text = "-"
                          Tecla(f.Pago1, Keys.Enter)
                      End Sub)
        Mensaje("Ingrese el Pago y de Enter")
        Pagar("100")
        Assert.Equal("1:100", Sql("select CodVenta || ':' || Pago from Pagos"))
    End Sub

    <Fact>
    Public Sub TicketPorPuertoSerieSinImpresora()
        Arrancar()
        ' The serial ticket printer on the port Configuración Impresoras names; none answers there.
        MySettings.Default.PuertoSerie = True
        MySettings.Default.Puerto = Path.Combine(Carpeta, "ttyNinguna")
        Vender(Agua)
        Pagar("100")
        Assert.Contains("Error al imprimir el Ticket, Avise al Programador y verifique su conexión a la impresora de tickets", Pantalla.Mensajes)
        ' The sale is kept all the same.
        Assert.Equal("1:0:100", Sql("select CodVenta || ':' || CodTipoFactura || ':' || Pago from Pagos"))
    End Sub

    <Fact>
    Public Sub FacturaAEnHojaComunPideUnCliente()
        Arrancar()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Vender(Agua)
        ' Without a customer the invoice is refused and nothing is saved; with customer 5 it prints, on
        ' half a sheet (a whole sheet's foot falls below the PDF page: Mono draws text in points).
        Pantalla.EnUi(Sub()
                          Dim f = Abierta(Of PagoVentas)()
                          f.MediaHoja.Checked = True
                          f.ComboDoc.Text = "Factura A"
                          f.Pago1.Text = "100"
                          Tecla(f.Pago1, Keys.Enter)
                          f.BeginInvoke(Sub() f.Pagar.PerformClick())
                      End Sub)
        Pantalla.Esperar(Function() Pantalla.Mensajes.Contains("Debe cargar un cliente para imprimir una Factura"))
        Assert.Equal(0L, Sql("select count(*) from Pagos"))
        Pagar("100", Sub(f)
                         f.CodigoCliente.Text = "5"
                         Tecla(f.CodigoCliente, Keys.Enter)
                     End Sub)
        Dim Texto = TextoImpreso(Desde, "Juan Perez")
        Assert.Contains("Factura A N°:0000-1", Texto)
        Assert.Contains("Cliente: 5 Juan Perez", Texto)
        Assert.Contains("Total IVA : $17,36", Texto)
        Assert.Equal("1:1:5:1", Sql("select CodVenta || ':' || CodTipoFactura || ':' || CodCliente || ':' || NroTicket from Pagos"))
        ' Apaisada (Configuración Impresoras) turns the invoice's page.
        MySettings.Default.Apaisada = True
        Desde = DateTime.Now.AddSeconds(-1)
        Vender(Agua)
        Pagar("100", Sub(f)
                         f.ComboDoc.Text = "Factura A"
                         f.CodigoCliente.Text = "5"
                         Tecla(f.CodigoCliente, Keys.Enter)
                     End Sub)
        TextoImpreso(Desde, "Factura A N°:0000-2")
        Dim Hoja = Pdfs(Desde).First(Function(f) TextoDePdf(f.FullName).Contains("Factura A N°:0000-2"))
        Assert.Contains("/MediaBox [0 0 841 595]", File.ReadAllText(Hoja.FullName))
    End Sub

    <Fact>
    Public Sub FacturaBEnDosCopiasConDevolucionDeEnvases()
        Arrancar()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Vender(Agua)
        ' D: 10 in returned containers; two copies on half a sheet.
        Pagar("90", Sub(f)
                        f.ComboDoc.Text = "Factura B"
                        f.NroCopias.Value = 2
                        f.MediaHoja.Checked = True
                        Tecla(f, Keys.D)
                        f.DevolucionEnvases.Text = "10"
                        Tecla(f.DevolucionEnvases, Keys.Enter)
                        Assert.EndsWith("90,00", f.TotalVenta.Texto)
                    End Sub)
        Dim Texto = TextoImpreso(Desde, "Factura B N°:0000-1")
        Assert.Contains("Copia Nro: 2", Texto)
        Assert.Contains("Dev.Envases", Texto)
        Assert.Contains("Total : $90,00", Texto)
        Assert.Equal("2:10:90:90", Sql("select CodTipoFactura || ':' || DevEnvases || ':' || TotalVenta || ':' || Pago from Pagos"))
    End Sub

    <Fact>
    Public Sub FacturaBQueLlenaLaPaginaEnUnaHoja()
        Arrancar()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        ' Half a sheet holds 5 item rows here (Mono draws text in points): 5 items fill the page
        ' and the invoice ends there, on one page.
        Vender(Enumerable.Repeat(Agua, 5).ToArray())
        Pagar("500", Sub(f)
                         f.ComboDoc.Text = "Factura B"
                         f.MediaHoja.Checked = True
                     End Sub)
        TextoImpreso(Desde, "Factura B N°:0000-1")
        Dim Hoja = Pdfs(Desde).First(Function(a) TextoDePdf(a.FullName).Contains("Factura B N°:0000-1"))
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(File.ReadAllText(Hoja.FullName), "/Type\s*/Page\b(?!s)").Count)
    End Sub

    <Fact>
    Public Sub FacturasAYCEnHojaPreimpresa()
        Arrancar()
        MySettings.Default.HojaPreimpresa = True
        Dim Desde = DateTime.Now.AddSeconds(-1)
        For Each Documento In {"Factura A", "Factura C"}
            Vender(Agua)
            Pagar("100", Sub(f)
                             f.ComboDoc.Text = Documento
                             f.CodigoCliente.Text = "5"
                             Tecla(f.CodigoCliente, Keys.Enter)
                         End Sub)
        Next
        ' Each on its own layout, with the customer; A with its IVA apart (the A sheet's second copy falls
        ' below the PDF page: Mono draws text in points).
        Dim A = TextoImpreso(Desde, "FACTURA : A")
        Assert.Contains("$17,36", A)
        Assert.Contains("5 Juan Perez N°Documento: 2", A)
        Assert.Contains("5 Juan Perez Documento: 2", TextoImpreso(Desde, "FACTURA : C"))
        Assert.Equal("1:1;2:3", Sql("select group_concat(CodVenta || ':' || CodTipoFactura, ';') from (select * from Pagos order by CodVenta)"))
    End Sub

    <Fact>
    Public Sub HojaPreimpresaSinMargenes()
        Arrancar()
        MySettings.Default.HojaPreimpresa = True
        ' The A and the B/C/X layouts print on a page of their own with the margins set to zero.
        Dim Margenes As New List(Of String)
        For Each Documento In {"Factura A", "Factura C"}
            Vender(Agua)
            Pagar("100", Sub(f)
                             AddHandler f.HojaPreimpresaFacturaA.PrintPage, Sub(s, e) Margenes.Add(e.PageSettings.Margins.ToString())
                             AddHandler f.HojaPreimpresaFacturaBCX.PrintPage, Sub(s, e) Margenes.Add(e.PageSettings.Margins.ToString())
                             f.ComboDoc.Text = Documento
                             f.CodigoCliente.Text = "5"
                             Tecla(f.CodigoCliente, Keys.Enter)
                         End Sub)
        Next
        Assert.Equal({"[Margins Left=100 Right=100 Top=0 Bottom=0]", "[Margins Left=0 Right=0 Top=0 Bottom=0]"}, Margenes.Distinct())
    End Sub

    <Fact>
    Public Sub FacturaBDeUnClienteSinTelefono()
        Arrancar()
        Sql("INSERT INTO Clientes VALUES (6, 'Ana Gomez', 'Calle 4', 'Rosario', 'Santa Fe', NULL, 4, '-', '20-3-3', 0, 0, '2024-01-01 00:00:00', '-', 'DNI', '3', 0, 0, NULL, '-', 0)")
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Vender(Agua)
        ' A customer with no phone or e-mail: the invoice shows the rest of the customer's data.
        Pagar("100", Sub(f)
                         f.ComboDoc.Text = "Factura B"
                         f.MediaHoja.Checked = True
                         f.CodigoCliente.Text = "6"
                         Tecla(f.CodigoCliente, Keys.Enter)
                     End Sub)
        Dim Texto = TextoImpreso(Desde, "Cliente: 6 Ana Gomez")
        Assert.Contains("N°Documento: 3", Texto)
        Assert.Contains("20-3-3", Texto)
        Assert.Contains("Consumidor Final", Texto)
    End Sub

    <Fact>
    Public Sub NotaAbiertaConUnClicSeGuardaConLaVenta()
        Arrancar()
        Vender(Agua)
        ' A click on (F4) Nota opens the note for typing.
        Pagar("100", Sub(f)
                         f.AgregarNota.PerformClick()
                         Assert.True(f.Nota.Enabled)
                         f.Nota.Text = "Entregar el martes"
                     End Sub)
        Assert.Equal("Entregar el martes", Sql("select Observaciones from Pagos"))
    End Sub

    <Fact>
    Public Sub CotizacionSinMoverElStock()
        Arrancar()
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Vender(Agua)
        Pagar("100", Sub(f) f.ComboDoc.Text = "Cotización")
        ' A quote prints at least two copies and keeps the sale as type 5 without touching the stock.
        Dim Texto = TextoImpreso(Desde, "Cotización N°:0000-1")
        Assert.Contains("Copia Nro: 2", Texto)
        Assert.Equal("5:5", Sql("select (select CodTipoFactura from Pagos) || ':' || (select TipoFactura from Historico)"))
        Assert.Equal(10.0, CDbl(Sql("select Stock from Articulos")))
    End Sub
End Class
