Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' The reports, charts, rankings and groupings of the Estadísticas, Informes and Compras menus, on
''' sales and purchases stored as the sales and purchase screens store them: each opened from the
''' main menu, filtered to March 2026, previewed, printed to the default printer and exported.
''' </summary>
Public Class InformesTests
    Implements IDisposable

    ' The shop's data and two articles; sale 1 (5 March, both articles, cash with change), sale 2
    ' (20 March, customer 1, paid half in cash and half by card), a quote (21 March) that the reports
    ' leave out, sale 4 in February; one purchase of both articles (2 March) and a customer's
    ' payment to his account.
    Private Const Datos As String =
        "INSERT INTO ConfigComercio (RazonSocial, Direccion, Localidad, Provincia, CodPostal, Telefono, CondIVA, NroDeCUIT, NroIngresosBrutos, Email, Sucursal, DigitosInicioCodLocal) VALUES " &
        "('Almacén de Prueba', 'Calle 1', 'Rosario', 'Santa Fe', '2000', '555-1234', 1, '20-12345678-9', '123', 'almacen@ejemplo.example', '1', '20');" &
        "INSERT INTO Rubros (Codigo, Rubro) VALUES (1, 'Bebidas');" &
        "INSERT INTO Marcas (Codigo, Marca) VALUES (1, 'Coca'), (2, 'Villa');" &
        "INSERT INTO Envases (Codigo, Envase) VALUES (1, 'Botella');" &
        "INSERT INTO Unidades (Codigo, Unidad) VALUES (1, 'cc');" &
        "INSERT INTO Secciones (Codigo, Seccion) VALUES (1, 'Almacen');" &
        "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, StockMinimo, Costo, CantidadXUnidad, CodProveedor, ArticuloActivo) VALUES " &
        "('779001', 1, 1, 1, 'Gaseosa', 1, 1, 10, 2, 50, '500', 1, 1), ('779002', 1, 1, 2, 'Agua', 1, 1, 20, 5, 25, '1500', 1, 1);" &
        "INSERT INTO Vendedores (Codigo, Nombre, Apellido, Ganancia) VALUES (1, 'Juan', 'Perez', 10);" &
        "INSERT INTO Proveedores (Codigo, Denominacion) VALUES (1, 'Distribuidora');" &
        "INSERT INTO Clientes (Codigo, Nombre) VALUES (1, 'Cliente Uno');" &
        "INSERT INTO Historico (Fecha, CodBarras, CodSeccion, Descripcion, Costo, PrecioUnitario, Unidades, PrecioVenta, TipoFactura, CodOperacion, TasaIVA, CodVendedor, CodCliente, NroOrden, NroVenta, NroCaja) VALUES " &
        "('2026-03-05 10:00:00', '779001', 1, 'Gaseosa', 50, 100, 2, 200, '0', '+', 21, 1, 0, 1, 1, 1)," &
        "('2026-03-05 10:00:00', '779002', 1, 'Agua', 30, 60, 1, 60, '0', '+', 21, 1, 0, 2, 1, 1)," &
        "('2026-03-20 15:30:00', '779001', 1, 'Gaseosa', 50, 200, 1, 200, '0', '+', 21, 1, 1, 1, 2, 1)," &
        "('2026-03-21 11:00:00', '779001', 1, 'Gaseosa', 50, 100, 5, 500, '5', '+', 21, 1, 0, 1, 3, 1)," &
        "('2026-02-10 09:00:00', '779002', 1, 'Agua', 30, 60, 2, 120, '0', '+', 21, 1, 0, 1, 4, 1);" &
        "INSERT INTO Pagos (CodVenta, Fecha, Venta, Recargo, Bonificacion, DevEnvases, TotalVenta, CodTipoPago, Pago, Vuelto, CodCliente, CantArticulos, NroCaja, CodVendedor, NroTicket, CodTipoFactura) VALUES " &
        "(1, '2026-03-05 10:00:00', 260, 0, 0, 0, 260, 1, 300, 40, 0, 3, 1, 1, '', 0)," &
        "(2, '2026-03-20 15:30:00', 200, 0, 0, 0, 200, 1, 100, 0, 1, 1, 1, 1, '', 0)," &
        "(2, '2026-03-20 15:30:00', 200, 0, 0, 0, 200, 3, 100, 0, 1, 1, 1, 1, '', 0)," &
        "(3, '2026-03-21 11:00:00', 500, 0, 0, 0, 500, 1, 500, 0, 0, 5, 1, 1, '', 5)," &
        "(4, '2026-02-10 09:00:00', 120, 0, 0, 0, 120, 1, 120, 0, 0, 2, 1, 1, '', 0);" &
        "INSERT INTO HistoricoCompras (Fecha, CodBarras, CodSeccion, Descripcion, Costo, PrecioUnitario, Unidades, PrecioCompra, TipoFactura, CodOperacion, TasaIVA, CodVendedor, CodProveedor, NroOrden, NroCompra, NroCaja) VALUES " &
        "('2026-03-02 09:00:00', '779001', 1, 'Gaseosa', 50, 50, 10, 500, '0', '+', 21, 1, 1, 1, 1, 1)," &
        "('2026-03-02 09:00:00', '779002', 1, 'Agua', 25, 25, 12, 300, '0', '+', 21, 1, 1, 2, 1, 1);" &
        "INSERT INTO PagosProveedores (CodCompra, Fecha, Compra, Recargo, Bonificacion, DevEnvases, TotalCompra, CodTipoPago, Pago, Vuelto, CodProveedor, CantArticulos, NroCaja, CodVendedor, NroTicket, CodTipoFactura) VALUES " &
        "(1, '2026-03-02 09:00:00', 800, 0, 0, 0, 800, 1, 800, 0, 1, 22, 1, 1, '', 0);" &
        "INSERT INTO PagosDeudasClientes (CodCliente, FechaPago, Pago, SaldoAnterior, SaldoFinal, NroCaja, CodEmpleado, TipoPago) VALUES (1, '2026-03-10 12:00:00', 300, 500, 200, 1, 1, 'Efectivo');"

    ''' <summary>
    ''' First day of March 2026. The tests put it into the year and month pickers and use it as the
    ''' start of every date range. The month reports therefore keep sale 4 (February) out, and the
    ''' yearly charts show it as a column of its own.
    ''' </summary>
    Private ReadOnly Marzo As Date = #3/1/2026#

    ''' <summary>
    ''' xUnit builds a new instance for each fact, so every test starts the program afresh, loads
    ''' the same Datos rows and is closed by Dispose. The printer and the window size are set on the
    ''' UI thread before the rows are written. The folder that Pantalla.Arrancar returns is the one
    ''' passed to Ejecutar with the batch.
    ''' </summary>
    Public Sub New()
        ' The shop's printer, kept as the program's printer settings keep it: the default printer.
        Dim Carpeta = Pantalla.Arrancar()
        ' A new PrinterSettings starts on the system's default printer, so its PrinterName is what
        ' gets stored. Imprimir later waits for the job to show up in the print system's job list.
        Pantalla.EnUi(Sub() Global.PVentasNet.My.MySettings.Default.Impresora = New PrinterSettings().PrinterName)
        ' The main window opens maximized (its designer says so); Xvfb, without a window manager,
        ' leaves it at its designed size, and the wide screens' charts would run off the screen.
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.Bounds = Screen.PrimaryScreen.WorkingArea)
        ' Runs the whole Datos batch at once; each screen reads these rows when its calculate
        ' button is clicked.
        Ejecutar(Carpeta, Datos)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes what Pantalla.Arrancar started, once per test, so the next test's constructor
        ' starts again from Arrancar.
        Pantalla.Cerrar()
    End Sub

    ''' <summary>Clicks the main menu item and returns the screen it opened.</summary>
    Private Function Abrir(Of T As Form)(item As Func(Of Principal, ToolStripMenuItem), forma As Func(Of T)) As T
        ' Runs wholly on the UI thread. The click opens the screen, and only then does forma read
        ' it. The two asserts check that the screen became visible as a child window of the main
        ' window. The caller names both the menu item and the form, e.g.
        ' p.VentasPorMesToolStripMenuItem with MyProject.Forms.GraficoVentas.
        Return Pantalla.EnUi(Function()
                                 item(MyProject.Forms.Principal).PerformClick()
                                 Dim f = forma()
                                 Assert.True(f.Visible)
                                 Assert.Same(MyProject.Forms.Principal, f.MdiParent)
                                 Return f
                             End Function)
    End Function

    ''' <summary>The chart's columns with a value, as "label=value".</summary>
    Private Function Columnas(grafico As DataVisualization.Charting.Chart) As String
        ' Reads only the first series and skips points whose value is zero, so months or days
        ' without movement don't appear. Values are rounded to four places with the invariant
        ' culture, so the dot is the decimal mark whatever the current culture: a share of 2/3
        ' reads "0.6667". Points are joined by spaces, as in "FEB=120 MAR=460".
        Return Pantalla.EnUi(Function() String.Join(" ", grafico.Series(0).Points.Cast(Of DataVisualization.Charting.DataPoint)().
                                                        Where(Function(p) p.YValues(0) <> 0).Select(Function(p) p.AxisLabel & "=" & Math.Round(p.YValues(0), 4).ToString(Globalization.CultureInfo.InvariantCulture))))
    End Function

    ''' <summary>The grid's rows, each as its values in the named columns joined by "|".</summary>
    Private Function Filas(grilla As DataGridView, ParamArray nombres() As String) As String
        ' The grid's blank new-row line is left out. Rows are joined by spaces and cells by "|",
        ' so two rows read "779001|3|400 779002|1|60". Cells are looked up by column name, so a
        ' name the grid lacks makes r.Cells(n) throw rather than give an empty value.
        Return Pantalla.EnUi(Function() String.Join(" ", grilla.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).
                                                        Select(Function(r) String.Join("|", nombres.Select(Function(n) Convert.ToString(r.Cells(n).Value))))))
    End Function

    ''' <summary>The captions of the screen's labels, joined by "|".</summary>
    Private Function Textos(ParamArray etiquetas() As JRBtnNets.JRBtnNet) As String
        ' Reads each label's Texto on the UI thread in the order given, so Textos(f.NroEfect,
        ' f.TotalEfect) gives the count, then "|", then the amount.
        Return Pantalla.EnUi(Function() String.Join("|", etiquetas.Select(Function(b) b.Texto)))
    End Function

    Private Function Pesos(valor As Decimal) As String
        ' Builds the currency format string from "C" and the digit count InicioCarga.D, in the
        ' current culture. The expected texts then carry the same decimals and currency sign that
        ' format gives.
        Return Format(valor, "C" & InicioCarga.D)
    End Function

    Private Function Numero(valor As Decimal) As String
        ' Same digit count as Pesos, but "N" gives grouped digits without the currency sign, for
        ' the labels that show plain amounts.
        Return Format(valor, "N" & InicioCarga.D)
    End Function

    ''' <summary>The number of the newest job the print system holds (0 when none).</summary>
    Private Function UltimoTrabajo() As Integer
        ' Asks the print system's lpstat for every job, finished or not (-W all), so a job that
        ' has already printed still counts. No shell is used, so the output can be redirected and
        ' read directly.
        Dim Proceso = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reads all output before WaitForExit, so a long job list can't fill the pipe and stall
        ' the process.
        Dim Salida = Proceso.StandardOutput.ReadToEnd()
        Proceso.WaitForExit()
        ' Each line starts with a job id such as "printer-12"; the digits after the last hyphen
        ' give the number, and Val turns anything non-numeric into 0. With no jobs the list is
        ' empty and DefaultIfEmpty makes the result 0.
        Return Salida.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Split(" "c)(0)).
            Select(Function(j) CInt(Val(j.Substring(j.LastIndexOf("-"c) + 1)))).DefaultIfEmpty(0).Max()
    End Function

    ''' <summary>
    ''' Prints with the screen's Imprimir button as its user does, accepting the print dialog, and
    ''' waits for the job to reach the default printer; returns the pages printed. The tests print
    ''' before the preview: once a document has been previewed, Mono keeps the preview's controller
    ''' on it and a later Print draws into the preview instead of the printer.
    ''' </summary>
    Private Function Imprimir(boton As Button, documento As PrintDocument) As Integer
        ' Raised by the PrintPage handler, once for each page the document draws during this
        ' print.
        Dim Paginas As Integer = 0
        Dim Contar As PrintPageEventHandler = Sub(s, e) Paginas += 1
        ' Taken before the click, so any job the click sends gets a higher number than this.
        Dim Antes = UltimoTrabajo()
        AddHandler documento.PrintPage, Contar
        ' Registered before the click, because the click shows the print dialog modally and
        ' doesn't return until it closes. Only a form whose type is named DialogForm and which has
        ' an OK button is answered. Any other form gets False and is left alone.
        Pantalla.Contestar(Function(f)
                               Dim Aceptar = Pantalla.Controles(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "OK")
                               If f.GetType().Name <> "DialogForm" OrElse Aceptar Is Nothing Then Return False
                               Aceptar.PerformClick()
                               Return True
                           End Function)
        Pantalla.EnUi(Sub() boton.PerformClick())
        ' Removed right after the click returns, so pages drawn later by a preview of the same
        ' document aren't counted here.
        RemoveHandler documento.PrintPage, Contar
        ' The page count is known when the click returns, but the job reaches the print system's
        ' list later. The test goes on only once a job numbered above Antes is there.
        Pantalla.Esperar(Function() UltimoTrabajo() > Antes)
        Return Paginas
    End Function

    ''' <summary>Opens the screen's preview and closes it once drawn; returns the pages it drew.</summary>
    Private Function VistaPrevia(boton As Button, documento As PrintDocument) As Integer
        Dim Paginas As Integer = 0
        ' Paginas grows with every drawn page, redraws included. Dibujadas stays at -1 until the
        ' first EndPrint copies Paginas into it.
        Dim Dibujadas As Integer = -1
        Dim Contar As PrintPageEventHandler = Sub(s, e) Paginas += 1
        ' Mono's preview may draw the document again while shown: the first run counts.
        Dim Fin As PrintEventHandler = Sub(s, e) If Dibujadas < 0 Then Dibujadas = Paginas
        AddHandler documento.PrintPage, Contar
        AddHandler documento.EndPrint, Fin
        ' The preview is closed as soon as its first drawing ends or, failing that, after 20
        ' seconds. A preview that never finishes drawing then returns -1, and the assert fails
        ' instead of the test hanging.
        Dim Limite = DateTime.Now.AddSeconds(20)
        Pantalla.Contestar(Function(f)
                               ' Returning False leaves the form open. That covers any form other
                               ' than the preview, and the preview itself while its first drawing
                               ' hasn't ended and time remains.
                               If TypeOf f IsNot PrintPreviewDialog OrElse (Dibujadas < 0 AndAlso DateTime.Now < Limite) Then Return False
                               f.Close()
                               Return True
                           End Function)
        ' The click returns once the answer above has closed the preview; only then are both
        ' handlers removed.
        Pantalla.EnUi(Sub() boton.PerformClick())
        RemoveHandler documento.PrintPage, Contar
        RemoveHandler documento.EndPrint, Fin
        Return Dibujadas
    End Function

    ''' <summary>Exports with the screen's button; returns the spreadsheet written.</summary>
    Private Function Exportar(boton As Button) As String
        ' Set one second back, so a file stamped a little before the click's own moment by a
        ' coarse file clock still passes the check below.
        Dim Antes = DateTime.Now.AddSeconds(-1)
        Pantalla.EnUi(Sub() boton.PerformClick())
        ' The newest PVentasNet-*.xls in the temp folder is taken as the export. The assert below
        ' proves it was written during this click and isn't a file left by an earlier export. Last
        ' throws when no such file exists.
        Dim Archivo = New DirectoryInfo(Path.GetTempPath()).GetFiles("PVentasNet-*.xls").OrderBy(Function(a) a.LastWriteTime).Last()
        Assert.True(Archivo.LastWriteTime >= Antes)
        ' Read as plain text, because the exports are checked for table cells such as
        ' "<td>779001</td>".
        Return File.ReadAllText(Archivo.FullName)
    End Function

    <Fact>
    Public Sub GraficoDeVentasPorMesYPorDia()
        Dim f = Abrir(Function(p) p.VentasPorMesToolStripMenuItem, Function() MyProject.Forms.GraficoVentas)
        Pantalla.EnUi(Sub()
                          f.anual.Checked = True
                          f.Año.Value = Marzo
                          f.montos.Checked = True
                          f.Button2.PerformClick()
                      End Sub)
        ' Pago - Vuelto by month; the quote is left out.
        Assert.Equal("FEB=120 MAR=460", Columnas(f.Chart1))
        ' The total adds the year's columns: 120 in February plus 460 in March gives 580. March's
        ' 460 is sale 1's 300 paid less 40 change (260) plus sale 2's two payments of 100.
        Assert.Equal("Total: " & Pesos(580), Textos(f.JrBtnNet18))
        ' The sale paid in two ways counts once.
        Pantalla.EnUi(Sub()
                          f.cantidad.Checked = True
                          f.Button2.PerformClick()
                      End Sub)
        Assert.Equal("FEB=1 MAR=2", Columnas(f.Chart1))
        ' Profit takes each month's purchases away.
        Pantalla.EnUi(Sub()
                          f.Ganacias.Checked = True
                          f.Button2.PerformClick()
                      End Sub)
        ' March is 460 sold less the 800 purchase (500 + 300), giving -340. February has no
        ' purchase, so it keeps its 120.
        Assert.Equal("FEB=120 MAR=-340", Columnas(f.Chart1))
        ' By day of the month, with the total as one more column.
        Pantalla.EnUi(Sub()
                          f.mensual.Checked = True
                          f.Mes.Value = Marzo
                          f.montos.Checked = True
                          f.totalchk.Checked = True
                          f.Button2.PerformClick()
                      End Sub)
        ' Day 5 is sale 1 (260 after change) and day 20 is sale 2 (200); the Total column adds
        ' them to 460. The quote on day 21 doesn't appear.
        Assert.Equal("5=260 20=200 Total=460", Columnas(f.Chart1))
        ' The customer filter keeps the customer's sales.
        Pantalla.EnUi(Sub()
                          f.Clientes.Text = "1"
                          f.Button2.PerformClick()
                      End Sub)
        ' Sale 1 belongs to customer 0, so only sale 2's 200 remains, and the Total column follows
        ' the filter.
        Assert.Equal("20=200 Total=200", Columnas(f.Chart1))
        ' Totals page and chart page.
        Assert.Equal(2, Imprimir(f.Button6, f.ImprimirInforme))
        Assert.Equal(2, VistaPrevia(f.Button8, f.ImprimirInforme))
    End Sub

    <Fact>
    Public Sub GraficoDeVentasDejaLasCopiasALaImpresora()
        Dim f = Abrir(Function(p) p.VentasPorMesToolStripMenuItem, Function() MyProject.Forms.GraficoVentas)
        Pantalla.EnUi(Sub()
                          f.anual.Checked = True
                          f.Año.Value = Marzo
                          f.montos.Checked = True
                          f.Button2.PerformClick()
                          ' Set on the document's own PrinterSettings after the report is loaded
                          ' and before printing.
                          f.ImprimirInforme.PrinterSettings.Copies = 2
                      End Sub)
        ' Two copies: the printer makes them, so the job holds the two pages once.
        Assert.Equal(2, Imprimir(f.Button6, f.ImprimirInforme))
    End Sub

    <Fact>
    Public Sub GraficoDeComprasAbreYDibujaSusColumnas()
        Dim f = Abrir(Function(p) p.ComprasPorMesToolStripMenuItem, Function() MyProject.Forms.GraficoCompras)
        Pantalla.EnUi(Sub()
                          f.anual.Checked = True
                          f.Año.Value = Marzo
                          f.montos.Checked = True
                          f.Button2.PerformClick()
                      End Sub)
        ' Only the purchase of 2 March counts: 500 for Gaseosa plus 300 for Agua, 800. No other
        ' month has purchases.
        Assert.Equal("MAR=800", Columnas(f.Chart1))
        Assert.Equal("Total: " & Pesos(800), Textos(f.JrBtnNet18))
        ' What the screen shows (and the printout copies): a column over MAR, none over ENE.
        Dim Imagen = Pantalla.EnUi(Function()
                                       ' Refreshed and captured from the screen on the UI thread,
                                       ' so the bitmap holds the chart as it was drawn.
                                       f.Chart1.Refresh()
                                       Dim Zona = f.Chart1.RectangleToScreen(f.Chart1.ClientRectangle)
                                       Dim Captura As New Bitmap(Zona.Width, Zona.Height)
                                       Using g = Graphics.FromImage(Captura)
                                           g.CopyFromScreen(Zona.Location, Point.Empty, Zona.Size)
                                       End Using
                                       Return Captura
                                   End Function)
        ' The image's width, less 10 pixels at each side, is split into twelve month slots. Azul
        ' counts the SteelBlue pixels down the middle of one slot. For a 620-pixel-wide image each
        ' slot is 50 pixels, and March (index 2) is read at x = 10 + 2.5 × 50 = 135.
        Dim Ancho = (Imagen.Width - 20) / 12
        Dim Azul = Function(mes As Integer) Enumerable.Range(0, Imagen.Height).Count(Function(y) Imagen.GetPixel(CInt(10 + (mes + 0.5) * Ancho), y).ToArgb() = Color.SteelBlue.ToArgb())
        ' March's column must cover more than a third of the image's height; January (index 0)
        ' must have no SteelBlue pixel at all.
        Assert.True(Azul(2) > Imagen.Height / 3, "columna de MAR")
        Assert.Equal(0, Azul(0))
        Pantalla.EnUi(Sub()
                          f.cantidad.Checked = True
                          f.Button2.PerformClick()
                      End Sub)
        ' The one purchase counts once, though it holds two article rows.
        Assert.Equal("MAR=1", Columnas(f.Chart1))
        Assert.Equal(2, Imprimir(f.Button6, f.ImprimirInforme))
        Assert.Equal(2, VistaPrevia(f.Button8, f.ImprimirInforme))
    End Sub

    <Fact>
    Public Sub EvolucionDeVentasDeUnProducto()
        Dim f = Abrir(Function(p) p.EvoluciónVentaDeProductosToolStripMenuItem, Function() MyProject.Forms.GraficoVentasPorProducto)
        ' Checks the given mode and recalculates on the UI thread. The month and product set below
        ' stay in place between calls.
        Dim Cargar = Sub(modo As RadioButton)
                         Pantalla.EnUi(Sub()
                                           modo.Checked = True
                                           f.Button2.PerformClick()
                                       End Sub)
                     End Sub
        Pantalla.EnUi(Sub()
                          f.mensual.Checked = True
                          f.Mes.Value = Marzo
                          f.Producto.Text = "779001"
                      End Sub)
        Cargar(f.cantidad)
        ' Gaseosa sold 2 on day 5 and 1 on day 20; the quote's 5 units on day 21 are left out.
        Assert.Equal("5=2 20=1", Columnas(f.Chart1))
        Assert.Contains("Gaseosa", Pantalla.EnUi(Function() f.Chart1.Titles(0).Text))
        Cargar(f.montos)
        ' 2 × 100 on day 5 and 1 × 200 on day 20 both come to 200.
        Assert.Equal("5=200 20=200", Columnas(f.Chart1))
        Cargar(f.Ganancias)
        ' Price less the cost of 50 for each unit: (100 − 50) × 2 = 100 on day 5 and (200 − 50) ×
        ' 1 = 150 on day 20.
        Assert.Equal("5=100 20=150", Columnas(f.Chart1))
        ' Mean unit price, its change against the first day sold, and each day's share of the units.
        Cargar(f.Evolucion)
        Assert.Equal("5=100 20=200", Columnas(f.Chart1))
        Cargar(f.Porcentaje)
        ' Against day 5's price of 100, day 20's 200 is a change of 1. Day 5's own change is 0, so
        ' Columnas drops it.
        Assert.Equal("20=1", Columnas(f.Chart1))
        Cargar(f.PorcentajeP)
        ' Of the 3 units sold, day 5's 2 is 2/3 and day 20's 1 is 1/3, rounded to four places.
        Assert.Equal("5=0.6667 20=0.3333", Columnas(f.Chart1))
        Assert.Equal(2, Imprimir(f.Button6, f.ImprimirInforme))
        ' This screen previews with Button5, not Button8.
        Assert.Equal(2, VistaPrevia(f.Button5, f.ImprimirInforme))
    End Sub

    <Fact>
    Public Sub EvolucionDeComprasDeUnProducto()
        Dim f = Abrir(Function(p) p.EvoluciónCompraDeProductosToolStripMenuItem, Function() MyProject.Forms.GraficoComprasPorProducto)
        Pantalla.EnUi(Sub()
                          f.anual.Checked = True
                          f.Año.Value = Marzo
                          f.Producto.Text = "779002"
                          f.cantidad.Checked = True
                          f.Button2.PerformClick()
                      End Sub)
        ' Agua's only purchase, 12 units on 2 March, fills the March column of the year.
        Assert.Equal("MAR=12", Columnas(f.Chart1))
        Pantalla.EnUi(Sub()
                          f.Evolucion.Checked = True
                          f.Button2.PerformClick()
                      End Sub)
        ' The unit price of that purchase: 300 / 12 = 25.
        Assert.Equal("MAR=25", Columnas(f.Chart1))
        Assert.Equal(2, Imprimir(f.Button6, f.ImprimirInforme))
        Assert.Equal(2, VistaPrevia(f.Button5, f.ImprimirInforme))
    End Sub

    <Fact>
    Public Sub RanquingDeVentas()
        Dim f = Abrir(Function(p) p.EstadísticasVentasToolStripMenuItem, Function() MyProject.Forms.RanquingVentas)
        Pantalla.EnUi(Sub()
                          f.Fecha1.Value = Marzo
                          f.Fecha2.Value = #3/31/2026#
                          f.Button1.PerformClick()
                      End Sub)
        ' Most units first; the quote and February are left out.
        Assert.Equal("779001|3|400 779002|1|60", Filas(f.DataGridVentas, "Codigo", "Cantidad", "Precio"))
        ' The chart ranks by the same units. Gaseosa sold 2 + 1 = 3 for 200 + 200 = 400, and Agua
        ' sold 1 for 60.
        Assert.Equal("779001=3 779002=1", Columnas(f.Chart1))
        ' Two articles, 3 + 1 = 4 units and 400 + 60 = 460.
        Assert.Equal("Artículos: 2   Cantidad: 4   Total: " & Pesos(460), Textos(f.JrBtnNet14))
        ' Sales with a card payment.
        Pantalla.EnUi(Sub()
                          f.TipoPago.Text = "Tarjeta de Crédito"
                          f.Button1.PerformClick()
                      End Sub)
        ' Of the month's sales only sale 2 has a payment with CodTipoPago 3, so only its row
        ' remains: 1 Gaseosa for 200.
        Assert.Equal("779001|1|200", Filas(f.DataGridVentas, "Codigo", "Cantidad", "Precio"))
        Assert.Contains("<td>779001</td>", Exportar(f.Button2))
        Assert.Equal(1, Imprimir(f.Button6, f.ImprimirArticulos))
        Assert.Equal(1, VistaPrevia(f.Button3, f.ImprimirArticulos))
    End Sub

    <Fact>
    Public Sub RanquingDeVentasImprimeLaCantidadTotalConDecimales()
        ' Weighed goods: sale 1 took 1.5 of Agua, so the month sold 3 + 1.5.
        Ejecutar(GetSetting("PVentasNet", "PV", "DIR"), "UPDATE Historico SET Unidades = 1.5 WHERE NroVenta = 1 AND CodBarras = '779002'")
        Dim f = Abrir(Function(p) p.EstadísticasVentasToolStripMenuItem, Function() MyProject.Forms.RanquingVentas)
        Pantalla.EnUi(Sub()
                          f.Fecha1.Value = Marzo
                          f.Fecha2.Value = #3/31/2026#
                          f.Button1.PerformClick()
                      End Sub)
        ' Taken before printing, so TextoImpreso reads only text printed from here on.
        Dim Desde = DateTime.Now
        Assert.Equal(1, Imprimir(f.Button6, f.ImprimirArticulos))
        ' Format(4.5, "0.#") writes 4.5 with the current culture's decimal mark. A total printed
        ' without its decimals would fail the match.
        Assert.Matches("(?m)^\s*Cantidad: " & Format(4.5, "0.#") & "\s", TextoImpreso(Desde, "SubTotal Cantidad"))
    End Sub

    <Fact>
    Public Sub RanquingDeCompras()
        Dim f = Abrir(Function(p) p.EstadisticasComprasToolStripMenuItem, Function() MyProject.Forms.RanquingCompras)
        Pantalla.EnUi(Sub()
                          f.Fecha1.Value = Marzo
                          f.Fecha2.Value = #3/31/2026#
                          f.Button1.PerformClick()
                      End Sub)
        ' Most units first: Agua's 12 for 300 comes before Gaseosa's 10 for 500, though Gaseosa
        ' cost more.
        Assert.Equal("779002|12|300 779001|10|500", Filas(f.DataGridCompras, "Codigo", "Cantidad", "Precio"))
        Assert.Equal("779002=12 779001=10", Columnas(f.Chart1))
        ' This screen exports with Button3 and previews with Button2.
        Assert.Contains("<td>779002</td>", Exportar(f.Button3))
        Assert.Equal(1, Imprimir(f.Button6, f.ImprimirArticulos))
        Assert.Equal(1, VistaPrevia(f.Button2, f.ImprimirArticulos))
    End Sub

    <Fact>
    Public Sub ComprasAgrupadasPorArticulo()
        Dim f = Abrir(Function(p) p.ComprasAgrupadasMenu, Function() MyProject.Forms.ComprasAgrupadas)
        Pantalla.EnUi(Sub()
                          f.Fecha1.Value = Marzo
                          f.Fecha2.Value = #3/31/2026#
                          f.Button1.PerformClick()
                      End Sub)
        Assert.Equal("779002|12|300 779001|10|500", Filas(f.DataGridCompras, "Codigo", "Cantidad", "Precio"))
        ' 500 + 300 from the one purchase. Compras counts documents, while Ítems counts its two
        ' article rows.
        Assert.Equal("Total " & Pesos(800), Textos(f.JRBtnNet6))
        Assert.Equal("Compras: 1", Textos(f.JrBtnNet4))
        Assert.Equal("Ítems: 2", Textos(f.JrBtnNet3))
        Assert.Contains("<td>779001</td>", Exportar(f.ExportarAExcel))
        Assert.Equal(1, Imprimir(f.Button6, f.ImprimirArticulos))
        Assert.Equal(1, VistaPrevia(f.Button3, f.ImprimirArticulos))
    End Sub

    <Fact>
    Public Sub InformeDeVentasDelMes()
        Dim f = Abrir(Function(p) p.InfromeDiarioToolStripMenuItem, Function() MyProject.Forms.InformeDeVentas)
        Pantalla.EnUi(Sub()
                          f.mensual.Checked = True
                          f.Mes.Value = Marzo
                          f.Button3.PerformClick()
                      End Sub)
        ' Two sales (the quote is left out); three payments: two in cash, one by card.
        Assert.Equal("2", Textos(f.OperacionesVentas))
        ' Sale 1's 260 and sale 2's 200; the quote's 500 and February's 120 are out.
        Assert.Equal(Numero(460), Textos(f.TotalVentas))
        Assert.Equal(Pesos(460), Textos(f.TotalNeto))
        ' Amounts include 21% tax, so the tax is the total less the total divided by 1.21: 460 −
        ' 380.17 ≈ 79.83.
        Assert.Equal(Pesos(460 - 460 / 1.21D), Textos(f.TotalIVA))
        ' Cash is sale 1's 300 less 40 change (260) plus half of sale 2 (100), giving 360 over two
        ' payments.
        Assert.Equal("2|" & Numero(360), Textos(f.NroEfect, f.TotalEfect))
        Assert.Equal("1|" & Numero(100), Textos(f.NroOtros, f.TotalOtros))
        Assert.Equal("0|" & Numero(0), Textos(f.NroCorr, f.TotalCorr))
        ' The one account payment, 300 from customer 1 on 10 March, read from PagosDeudasClientes.
        Assert.Equal("1|" & Numero(300), Textos(f.NroCC, f.TotalCC))
        Assert.Equal(1, Imprimir(f.Button6, f.ImprimirInforme))
        Assert.Equal(1, VistaPrevia(f.Button8, f.ImprimirInforme))
        ' Ver Detalle opens the sales documents of the month: four payment rows, the quote's too.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.Button5.PerformClick())
        Dim Visor = Pantalla.EnUi(Function() MyProject.Forms.VisorPagosVentas)
        ' The viewer gets the month's last day as its end date.
        Assert.Equal(#3/31/2026#, Pantalla.EnUi(Function() Visor.Fecha2.Value.Date))
        ' Sale 1's payment, sale 2's two and the quote's make four. February's sale 4 lies outside
        ' the range.
        Assert.Equal(4, Pantalla.EnUi(Function() Visor.grdDataGridPagos.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)))
    End Sub

    <Fact>
    Public Sub InformeDeComprasDelMes()
        Dim f = Abrir(Function(p) p.InformeDiarioComprasToolStripMenuItem, Function() MyProject.Forms.InformeDeCompras)
        Pantalla.EnUi(Sub()
                          f.mensual.Checked = True
                          f.Mes.Value = Marzo
                          f.Button3.PerformClick()
                      End Sub)
        ' One purchase document in March, for 800, so the count, total and net figures all rest on
        ' it.
        Assert.Equal("1", Textos(f.JrBtnNet2))
        Assert.Equal(Numero(800), Textos(f.JrBtnNet5))
        Assert.Equal(Pesos(800), Textos(f.JrBtnNet36))
        ' Tax included at 21%: 800 − 800 / 1.21 ≈ 138.84.
        Assert.Equal(Pesos(800 - 800 / 1.21D), Textos(f.JrBtnNet38))
        ' The purchase's single payment row, of type 1, for 800.
        Assert.Equal("1|" & Numero(800), Textos(f.JrBtnNet7, f.JrBtnNet8))
        Dim Desde = DateTime.Now
        Assert.Equal(1, Imprimir(f.Button6, f.ImprimirInforme))
        Dim Texto = TextoImpreso(Desde, "Informe de Compras")
        ' Each heading must stand alone on its own line of the printed text.
        Assert.Matches("(?m)^\s*Compras\s*$", Texto)
        Assert.Matches("(?m)^\s*Proveedores\s*$", Texto)
        Assert.Equal(1, VistaPrevia(f.Button8, f.ImprimirInforme))
    End Sub

    <Fact>
    Public Sub InformeGeneralDelMes()
        Dim f = Abrir(Function(p) p.MenuInformeGeneral, Function() MyProject.Forms.InformeGeneral)
        Pantalla.EnUi(Sub()
                          f.mensual.Checked = True
                          f.Mes.Value = Marzo
                          f.Button3.PerformClick()
                      End Sub)
        ' Sales 460, cost 2x50 + 1x30 + 1x50; the seller earns 10% of what he sold.
        Assert.Equal(Pesos(460), Textos(f.Ventas))
        Assert.Equal("2", Textos(f.Operaciones))
        Assert.Equal(Pesos(180), Textos(f.Costos))
        ' Margin on cost: (460 − 180) × 100 / 180 ≈ 155.56, shown with two decimals and a percent
        ' sign.
        Assert.Equal(Format(280 * 100 / 180, "0.00") & " %", Textos(f.Ganacias))
        Assert.Equal(Pesos(46), Textos(f.Pagos))
        ' 460 sold, less 180 cost, less the seller's 46.
        Assert.Equal(Pesos(234), Textos(f.GananciaNeta))
        Assert.Equal("1|Juan|460|180|46", Filas(f.DataGridGanacias, "Vendedor", "Nombre", "Ventas", "Costos", "Pago"))
        ' Calculated again, the sellers' grid is filled again.
        Pantalla.EnUi(Sub() f.Button3.PerformClick())
        Assert.Equal("1|Juan|460|180|46", Filas(f.DataGridGanacias, "Vendedor", "Nombre", "Ventas", "Costos", "Pago"))
        Assert.Equal(1, Imprimir(f.Button6, f.ImprimirInforme))
        Assert.Equal(1, VistaPrevia(f.Button8, f.ImprimirInforme))
    End Sub

    <Fact>
    Public Sub BalanceDeStockComparaComprasYVentas()
        Dim f = Abrir(Function(p) p.ToolStripMenuItem9, Function() MyProject.Forms.BalanceDeStock)
        ' Paid in cash, quotes left out: each sale with a cash payment counts its units once. (With
        ' no payment type the given query, joined to Pagos, counts a sale paid two ways twice.)
        Pantalla.EnUi(Sub()
                          f.Fecha1.Value = Marzo
                          f.Fecha2.Value = #3/31/2026#
                          f.TipoPago.Text = "Efectivo"
                          f.OmitirCotizacion.Checked = True
                          f.Button1.PerformClick()
                      End Sub)
        ' Purchases less cash-paid sales: Agua 12 − 1 = 11 and Gaseosa 10 − (2 + 1) = 7. Sale 2
        ' counts because half of it was paid in cash, and the quote's 5 units are left out.
        Assert.Equal("779002|12|1|11 779001|10|3|7", Filas(f.DataGrid1, "CodBarras", "Compras", "Ventas", "Resto"))
        Assert.Contains("<td>779002</td>", Exportar(f.ExportarAExcel))
        Assert.Equal(1, Imprimir(f.Button6, f.ImprimirArticulos))
        Assert.Equal(1, VistaPrevia(f.Button8, f.ImprimirArticulos))
    End Sub

    <Fact>
    Public Sub PagosDeCompras()
        Dim f = Abrir(Function(p) p.PagosComprasToolStripMenuItem1, Function() MyProject.Forms.VisorPagosCompras)
        Pantalla.EnUi(Sub()
                          f.Fecha1.Value = Marzo
                          f.Fecha2.Value = #3/31/2026#
                          f.Button1.PerformClick()
                      End Sub)
        ' One purchase document in the range, so one payment row.
        Assert.Equal(1, Pantalla.EnUi(Function() f.grdDataGrid.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)))
        Assert.Equal("Total: " & Pesos(800), Textos(f.JRBtnNet6))
        Assert.Equal("Documentos: 1", Textos(f.JrBtnNet1))
        Assert.Equal("Compras: 1", Textos(f.JrBtnNet2))
        ' The exported rows name the payment type, here the purchase's cash payment.
        Assert.Contains("<td>Efectivo</td>", Exportar(f.Button10))
    End Sub
End Class
