Imports System.Drawing.Printing
Imports System.Reflection
Imports PVentasNet
Imports PVentasNet.My

''' <summary>The ABMs of sections (the pattern the small tables share), sellers and customers, and customers by locality.</summary>
Public Class MaestrosTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' This pairs with the Pantalla.Arrancar that each test starts with.
        Pantalla.Cerrar()
    End Sub

    ''' <summary>Clicks a row of a grid, as the user does.</summary>
    Private Shared Sub Clic(ByVal Grilla As DataGridView, ByVal Fila As Integer)
        ' The clicked row is made current first, as a real click would do, before the handler
        ' reads it.
        Grilla.CurrentCell = Grilla.Rows(Fila).Cells(0)
        ' OnCellClick is protected, so it is called through reflection. Raising it for column 0 of
        ' the row fires the grid's CellClick handlers.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grilla, {New DataGridViewCellEventArgs(0, Fila)})
    End Sub

    <Fact>
    Public Sub SeccionesAltaModificacionBusquedaYBaja()
        ' Arrancar returns the folder of this run's databases, which Leer reads to check what the
        ' form saved.
        Dim Carpeta = Pantalla.Arrancar()
        Menu(Function(p) p.ToolStripMenuItem4)
        Dim f = Abierta(Of ABMSecciones)()
        ' A new section gets the next code; without a name it is refused.
        Pantalla.EnUi(Sub()
                          f.cmdAdd.PerformClick()
                          Assert.Equal("1", f.txtFields0.Text)
                          f.cmdUpdate.PerformClick()
                          f.txtFields1.Text = "Almacen"
                          f.cmdUpdate.PerformClick()
                          f.cmdAdd.PerformClick()
                          Assert.Equal("2", f.txtFields0.Text)
                          f.txtFields1.Text = "Fiambreria"
                          f.txtFields2.Text = "Frio"
                          f.cmdUpdate.PerformClick()
                      End Sub)
        Assert.Contains("¡Debe completar los Campos Coloreados!", Pantalla.Mensajes)
        ' A count of 2 shows the refused update wrote nothing.
        Assert.Equal(2L, Leer(Carpeta, "SELECT count(*) FROM Secciones"))
        ' Clicking a row loads it; it is renamed.
        Pantalla.EnUi(Sub()
                          Assert.Equal(2, f.grdDataGrid.RowCount)
                          ' Row 0 holds code 1. Clic loads it into the fields before cmdModif
                          ' allows the edit.
                          Clic(f.grdDataGrid, 0)
                          Assert.Equal("Almacen", f.txtFields1.Text)
                          f.cmdModif.PerformClick()
                          f.txtFields1.Text = "Almacén"
                          f.cmdUpdate.PerformClick()
                      End Sub)
        Assert.Equal("Almacén", Leer(Carpeta, "SELECT Seccion FROM Secciones WHERE Codigo=1"))
        ' F8 finds a section through the list; it is deleted.
        Elegir("Fiambreria")
        Pantalla.EnUi(Sub() f.Command2.PerformClick())
        Pantalla.EnUi(Sub()
                          Assert.Equal("2", f.txtFields0.Text)
                          Assert.Equal("Frio", f.txtFields2.Text)
                      End Sub)
        ' The delete asks for confirmation, so Yes is queued before cmdDelete for the same reason
        ' as Elegir.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.cmdDelete.PerformClick())
        Assert.Equal(1L, Leer(Carpeta, "SELECT count(*) FROM Secciones"))
        ' The grid is refreshed after the delete and shows the one remaining section.
        Assert.Equal(1, Pantalla.EnUi(Function() f.grdDataGrid.RowCount))
    End Sub

    <Fact>
    Public Sub TiposDePagosSeBuscanEnSuPropiaLista()
        Pantalla.Arrancar()
        Menu(Function(p) p.TIposDePago)
        Dim f = Abierta(Of ABMTiposDePagos)()
        ' The type must come from the payment types' own list. Code 3 is the one the fresh
        ' databases give it.
        Elegir("Tarjeta de Crédito")
        Pantalla.EnUi(Sub() f.Command2.PerformClick())
        Pantalla.EnUi(Sub()
                          Assert.Equal("3", f.txtFields0.Text)
                          Assert.Equal("Tarjeta de Crédito", f.txtFields1.Text)
                      End Sub)
    End Sub

    <Fact>
    Public Sub VendedoresAltaBusquedaModificacionYBaja()
        Dim Carpeta = Pantalla.Arrancar()
        Menu(Function(p) p.Vendedores)
        Dim f = Abierta(Of ABMVendedores)()
        Pantalla.EnUi(Sub()
                          f.cmdAdd.PerformClick()
                          ' On an empty table the first seller gets code 1.
                          Assert.Equal("1", f.Codigo.Text)
                          f.Nombre.Text = "Ana"
                          f.Apellido.Text = "Paz"
                          f.Direccion.Text = "Mitre 10"
                          f.Telefono.Text = "4556677"
                          ' Without the shift it is refused.
                          f.cmdUpdate.PerformClick()
                          f.Turno.Text = "Mañana"
                          f.Contraseña.Text = "clave1"
                          f.Ganancia.Text = "5"
                          f.cmdUpdate.PerformClick()
                      End Sub)
        Assert.Contains("Debe completar los 6 primeros Campos", Pantalla.Mensajes)
        ' The refused update left nothing, so the only row, code 1, holds the first password.
        Assert.Equal("clave1", Leer(Carpeta, "SELECT Contraseña FROM Vendedores WHERE Codigo=1"))
        ' Found through the list of sellers; the password is changed.
        Elegir("Ana")
        Pantalla.EnUi(Sub()
                          ' Busqueda runs with Buscar empty and loads the seller chosen through
                          ' Elegir, which the surname then confirms.
                          f.Buscar.Text = ""
                          f.Busqueda.PerformClick()
                          Assert.Equal("Paz", f.Apellido.Text)
                          f.cmdModif.PerformClick()
                          f.Contraseña.Text = "clave2"
                          f.cmdUpdate.PerformClick()
                      End Sub)
        ' The edit replaces the stored password.
        Assert.Equal("clave2", Leer(Carpeta, "SELECT Contraseña FROM Vendedores WHERE Codigo=1"))
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.cmdDelete.PerformClick())
        ' Deleting the only seller leaves the table empty.
        Assert.Equal(0L, Leer(Carpeta, "SELECT count(*) FROM Vendedores"))
    End Sub

    <Fact>
    Public Sub ClientesAltaYPagoDeCuentaConComprobante()
        Dim Carpeta = Pantalla.Arrancar()
        ' PrinterSettings().PrinterName is the system's default printer. Storing it in Impresora
        ' lets the receipt actually print.
        Global.PVentasNet.My.MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
        Menu(Function(p) p.Clientes)
        Dim f = Abierta(Of ABMClientes)()
        Dim Paginas As Integer
        Pantalla.EnUi(Sub()
                          ' The page counter is attached on the UI thread before any print, so the
                          ' receipt's page is counted.
                          AddHandler f.ImprimirFacturaBCX.PrintPage, Sub(s, e) Paginas += 1
                          f.cmdAdd.PerformClick()
                          Assert.Equal("1", f.TCodigo.Text)
                          f.Nombre.Text = "Perez"
                          f.Domicilio.Text = "San Martin 1"
                          f.Localidad.Text = "Rosario"
                          f.Provincia.Text = "Santa Fe"
                          f.Telefono.Text = "4112233"
                          f.Saldo.Text = "1500"
                      End Sub)
        ' The tax condition from its list.
        Elegir("Consumidor Final")
        Pantalla.EnUi(Sub()
                          f.Command1.PerformClick()
                          ' Choosing the tax condition from its list fills CondIVA with its code,
                          ' 4.
                          Assert.Equal("4", f.CondIVA.Text)
                          f.cmdUpdate.PerformClick()
                      End Sub)
        Assert.Equal(1500.0, CDbl(Leer(Carpeta, "SELECT Saldo FROM Clientes WHERE Codigo=1")))
        Assert.True(CBool(Leer(Carpeta, "SELECT CuentaCorriente FROM Clientes WHERE Codigo=1")))
        ' A payment of 400 on account, with a receipt X: without an amount it is refused.
        Pantalla.EnUi(Sub()
                          ' The update with no amount is refused. Then 400 with a receipt X brings
                          ' the balance from 1500 to 1100, and the payment row keeps 1500 before
                          ' and 1100 after.
                          f.cmdPago.PerformClick()
                          f.cmdUpdate.PerformClick()
                          f.Pago.Text = "400"
                          f.Comprobante.Checked = True
                          f.ComboDoc.Text = "Comprobante X"
                          f.cmdUpdate.PerformClick()
                      End Sub)
        Assert.Contains("¡Debe ingresar el Pago!", Pantalla.Mensajes)
        Assert.Equal(1100.0, CDbl(Leer(Carpeta, "SELECT Saldo FROM Clientes WHERE Codigo=1")))
        Assert.Equal(1500.0, CDbl(Leer(Carpeta, "SELECT SaldoAnterior FROM PagosDeudasClientes WHERE CodCliente=1")))
        Assert.Equal(1100.0, CDbl(Leer(Carpeta, "SELECT SaldoFinal FROM PagosDeudasClientes WHERE CodCliente=1")))
        Assert.Equal(1, Paginas)
        ' The balance field shows a dot for thousands.
        Assert.Contains("1.100", Pantalla.EnUi(Function() f.Saldo.Text))
        ' The customer's payments: the one just made.
        Dim Filas As Integer = -1
        ' The handler is registered before Button1 opens the viewer. Closing the viewer lets
        ' PerformClick return.
        Pantalla.Contestar(Of VisorPagosClientes)(Sub(v)
                                                      Filas = v.grdDataGrid.RowCount
                                                      v.Close()
                                                  End Sub)
        Pantalla.EnUi(Sub() f.Button1.PerformClick())
        Assert.Equal(1, Filas)
    End Sub

    <Fact>
    Public Sub ClientesPagoConCentavosSeImprimeConSuImporte()
        Dim Carpeta = Pantalla.Arrancar()
        Global.PVentasNet.My.MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
        ' The customer is inserted directly, with a balance of 1500, then found through the list
        ' and loaded with Command2.
        Ejecutar(Carpeta, "INSERT INTO Clientes (Codigo, Nombre, Domicilio, Localidad, Provincia, Telefono, CondicionIVA, LimiteDeCredito, Saldo, FechaSaldo, CuentaCorriente, Mayorista, ListaPrecios) " &
                 "VALUES (1, 'Perez', 'San Martin 1', 'Rosario', 'Santa Fe', '4112233', 4, 0, 1500, '" & Now.ToString("yyyy-MM-dd") & " 10:00:00', 1, 0, 0)")
        Menu(Function(p) p.Clientes)
        Dim f = Abierta(Of ABMClientes)()
        Elegir("Perez")
        Pantalla.EnUi(Sub() f.Command2.PerformClick())
        ' A payment of 400,50 with a receipt X: the receipt shows the amount paid, as the account does.
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.EnUi(Sub()
                          f.cmdPago.PerformClick()
                          ' The comma marks cents. The balance 1500 − 400.50 = 1099.5 shows the
                          ' amount is read as 400.5, not 40050.
                          f.Pago.Text = "400,50"
                          f.Comprobante.Checked = True
                          f.ComboDoc.Text = "Comprobante X"
                          f.cmdUpdate.PerformClick()
                      End Sub)
        Assert.Equal(1099.5, CDbl(Leer(Carpeta, "SELECT Saldo FROM Clientes WHERE Codigo=1")))
        Dim Texto = TextoImpreso(Desde, "Pago de Cuenta Corriente")
        ' The sheet cuts the line at its right edge, after the units of the amount.
        Assert.Matches("Pago de Cuenta Corriente:\s+1\s+\$\s?400\b", Texto)
    End Sub

    <Fact>
    Public Sub EstadoDeCuentaDelClienteSeExporta()
        Dim Carpeta = Pantalla.Arrancar()
        ' Two sales on account and a payment with cents between them.
        Ejecutar(Carpeta, "INSERT INTO Clientes (Codigo, Nombre, Saldo, CuentaCorriente) VALUES (1, 'Perez', 1200, 1); " &
                 "INSERT INTO Pagos (CodVenta, Fecha, CodTipoPago, Pago, Vuelto, CodCliente) VALUES (5, '" & Now.AddDays(-2).ToString("yyyy-MM-dd") & " 10:00:00', 2, 1000, 0, 1), " &
                 "(6, '" & Now.ToString("yyyy-MM-dd") & " 00:00:01', 2, 500, 0, 1); " &
                 "INSERT INTO PagosDeudasClientes (CodCliente, FechaPago, Pago, SaldoAnterior, SaldoFinal, TipoPago) VALUES (1, '" & Now.AddDays(-1).ToString("yyyy-MM-dd") & " 10:00:00', 300.5, 1000, 699.5, 'Efectivo')")
        Menu(Function(p) p.Clientes)
        Dim f = Abierta(Of ABMClientes)()
        Elegir("Perez")
        Pantalla.EnUi(Sub() f.Command2.PerformClick())
        ' Ver Pagos, Exportar Informe a Excel: the sales and the payment by date, the payment with its balance.
        Dim Antes = DateTime.Now.AddSeconds(-1)
        ' BeginInvoke defers the clicks until the viewer has finished opening. Close ends the
        ' viewer so that f.Button1's call returns.
        Pantalla.Contestar(Of VisorPagosClientes)(Sub(v) v.BeginInvoke(Sub()
                                                                            v.Button6.PerformClick()
                                                                            v.Close()
                                                                        End Sub))
        Pantalla.EnUi(Sub() f.Button1.PerformClick())
        ' The export written since Antes is found by its NroCompra header.
        Dim Texto = TextoExportado(Antes, "<th>NroCompra</th>")
        ' (?s) lets .* cross lines. The payment row shows -300.5 with the balance 699.5, and
        ' either decimal separator is accepted.
        Assert.Matches("(?s)<td>5</td><td>C\.C\.</td><td>0</td><td>1000</td>.*<td>Pago</td><td>Efectivo</td><td>1000</td><td>0</td><td>-300[,.]5</td><td>699[,.]5</td>.*<td>6</td><td>C\.C\.</td><td>0</td><td>500</td>", Texto)
    End Sub

    ''' <summary>Customer 1, Perez, with all his data but no email and no notes, and the shop's data.</summary>
    Private Shared Sub ClienteConSusDatos(Carpeta As String)
        ' ConfigComercio is filled without column names, so the twelve values must match the
        ' table's columns in number and order.
        Ejecutar(Carpeta, "INSERT INTO Clientes (Codigo, Nombre, Domicilio, Localidad, Provincia, Telefono, CondicionIVA, NroIngBrutos, NroCUIT, LimiteDeCredito, Saldo, DatosDelTitular, TipoDocumento, NroDocumento, CuentaCorriente, Mayorista) " &
                 "VALUES (1, 'Perez', 'San Martin 1', 'Rosario', 'Santa Fe', '4112233', 4, '11', '20-1', 0, 300, '', 'DNI', '1', 1, 0);" &
                 "INSERT INTO ConfigComercio VALUES ('Almacen Sur', 'Mitre 1', 'Rosario', 'Santa Fe', '2000', '4400', 1, '30-1', '11', 'a@b.ar', '1', '24')")
    End Sub

    ''' <summary>Opens Perez's Ver Pagos from ABMs > Clientes, runs accion on it and closes it.</summary>
    Private Shared Sub EnVerPagos(accion As Action(Of VisorPagosClientes))
        ' Button1 opens the viewer, whose registered handler runs accion on the UI thread once the
        ' viewer is up. It then closes the viewer so the click returns.
        Menu(Function(p) p.Clientes)
        Dim f = Abierta(Of ABMClientes)()
        Elegir("Perez")
        Pantalla.EnUi(Sub() f.Command2.PerformClick())
        Pantalla.Contestar(Of VisorPagosClientes)(Sub(v) v.BeginInvoke(Sub()
                                                                            accion(v)
                                                                            v.Close()
                                                                        End Sub))
        Pantalla.EnUi(Sub() f.Button1.PerformClick())
    End Sub

    ''' <summary>The statement's preview (Imprimir Informe), closed once drawn; returns the pages it drew.</summary>
    Private Shared Function VistaPrevia(v As VisorPagosClientes) As Integer
        ' Dibujadas stays -1 until the first EndPrint records the page count. The closer reads -1
        ' as not yet finished.
        Dim Paginas As Integer = 0, Dibujadas As Integer = -1
        Dim Contar As PrintPageEventHandler = Sub(s, e) Paginas += 1
        Dim Fin As PrintEventHandler = Sub(s, e) If Dibujadas < 0 Then Dibujadas = Paginas
        Dim Limite = DateTime.Now.AddSeconds(20)
        AddHandler v.ImprimirInformeCC.PrintPage, Contar
        AddHandler v.ImprimirInformeCC.EndPrint, Fin
        ' Other forms are left alone. The preview is closed once drawing has ended, or after 20
        ' seconds, in which case Dibujadas may still be -1.
        Pantalla.Contestar(Function(f)
                               If TypeOf f IsNot PrintPreviewDialog OrElse (Dibujadas < 0 AndAlso DateTime.Now < Limite) Then Return False
                               f.Close()
                               Return True
                           End Function)
        ' The handlers are removed after the preview so that a second VistaPrevia on the same
        ' viewer counts its pages only once and from zero.
        v.Button3.PerformClick()
        RemoveHandler v.ImprimirInformeCC.PrintPage, Contar
        RemoveHandler v.ImprimirInformeCC.EndPrint, Fin
        Return Dibujadas
    End Function

    <Fact>
    Public Sub EstadoDeCuentaQueLlenaLaHojaEsDeUnaPagina()
        Dim Carpeta = Pantalla.Arrancar()
        MySettings.Default.Impresora = New PrinterSettings().PrinterName
        ClienteConSusDatos(Carpeta)
        ' 30 sales on account, as many rows as a sheet holds.
        Ejecutar(Carpeta, "INSERT INTO Pagos (CodVenta, Fecha, CodTipoPago, Pago, Vuelto, CodCliente) VALUES " &
                 String.Join(", ", Enumerable.Range(1, 30).Select(Function(n) "(" & n & ", '" & Now.AddDays(-1).ToString("yyyy-MM-dd") & " 10:" & n.ToString("00") & ":00', 2, 10, 0, 1)")))
        Dim Paginas As Integer = -1
        EnVerPagos(Sub(v) Paginas = VistaPrevia(v))
        Assert.Equal(1, Paginas)
        ' The customer's empty email and notes must not raise the data error.
        Assert.DoesNotContain("Error en datos Clientes", Pantalla.Mensajes)
    End Sub

    <Fact>
    Public Sub EstadoDeCuentaTrasUnaVistaPreviaInterrumpidaEmpiezaDeCero()
        Dim Carpeta = Pantalla.Arrancar()
        MySettings.Default.Impresora = New PrinterSettings().PrinterName
        ClienteConSusDatos(Carpeta)
        ' A sale on account of 300, one with no amount, where the statement stops, and one of 800 days later.
        Ejecutar(Carpeta, "INSERT INTO Pagos (CodVenta, Fecha, CodTipoPago, Pago, Vuelto, CodCliente) VALUES " &
                 "(7, '2019-05-13 10:00:00', 2, 300, 0, 1), (8, '2019-05-14 10:00:00', 2, NULL, 0, 1), (9, '2019-05-15 10:00:00', 2, 800, 0, 1)")
        Dim Desde = DateTime.Now.AddSeconds(-1)
        EnVerPagos(Sub(v)
                       ' Mono's preview keeps a PrintControllerWithStatusDialog that it finds on the
                       ' document: this one sends the preview's pages to the PDF printer too.
                       v.ImprimirInformeCC.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController())
                       VistaPrevia(v)
                       ' Again from the day of the sale of 800.
                       v.Fecha1.Value = New Date(2019, 5, 15)
                       VistaPrevia(v)
                       ' The controller is cleared so it does not stay on the document for later
                       ' prints.
                       v.ImprimirInformeCC.PrintController = Nothing
                   End Sub)
        ' The sale of 800 alone: the balance starts from 0, not from the 300 of the first preview
        ' (the preview prints its pages twice here, the second time after the balance was set back).
        Dim Texto = TextoImpreso(Desde, "Fechas Incluidas:15/05/2019")
        Assert.Matches("C\.C\. +\$ ?800,00 +\$ ?800,00", Texto)
        ' 1.100,00 is 300 + 800, the balance a total carried over from the first preview would
        ' reach.
        Assert.DoesNotContain("1.100,00", Texto)
    End Sub

    <Fact>
    Public Sub ClientesPorLocalidadFiltrarEImprimir()
        Dim Carpeta = Pantalla.Arrancar()
        Global.PVentasNet.My.MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
        ' Two customers share a locality and only one of them has a current account, so the
        ' filters give 3, then 2, then 1.
        Ejecutar(Carpeta, "INSERT INTO Clientes (Codigo, Nombre, Localidad, Provincia, CuentaCorriente) VALUES " &
                 "(1, 'Perez', 'Rosario', 'Santa Fe', 1), (2, 'Gomez', 'Rosario', 'Santa Fe', 0), (3, 'Diaz', 'Funes', 'Santa Fe', 1)")
        Menu(Function(p) p.ClientesPorToolStripMenuItem)
        Dim f = Abierta(Of ClientesPorLocalidad)()
        Dim Paginas As Integer
        Pantalla.EnUi(Sub()
                          AddHandler f.ImprimirDoc.PrintPage, Sub(s, e) Paginas += 1
                          Assert.Equal(3, f.grdDataGrid.RowCount)
                          f.Localidad.Text = "Rosario"
                          f.Button1.PerformClick()
                          Assert.Equal(2, f.grdDataGrid.RowCount)
                          f.CuentaCorrienteActiva.Checked = True
                          f.Button1.PerformClick()
                          Assert.Equal(1, f.grdDataGrid.RowCount)
                          Assert.Equal("Perez", f.grdDataGrid.Rows(0).Cells("Nombre").Value)
                          ' Button9 prints the filtered list. An empty filter result makes it show
                          ' the message instead of printing.
                          f.Button9.PerformClick()
                          ' Nothing to print when the filter leaves no customer.
                          f.Localidad.Text = "Roldan"
                          f.Button1.PerformClick()
                          f.Button9.PerformClick()
                      End Sub)
        Assert.True(Paginas >= 1)
        Assert.Contains("¡No Existen Registros Activos!", Pantalla.Mensajes)
    End Sub

    <Fact>
    Public Sub ClientesPorLocalidadImprimeClientesSinSaldo()
        Dim Carpeta = Pantalla.Arrancar()
        Global.PVentasNet.My.MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
        ' A customer saved without a balance, and one who owes.
        Ejecutar(Carpeta, "INSERT INTO Clientes (Codigo, Nombre, Localidad, Provincia, CuentaCorriente) VALUES (1, 'Perez', 'Rosario', 'Santa Fe', 1);" &
                 "INSERT INTO Clientes (Codigo, Nombre, Localidad, Provincia, CuentaCorriente, Saldo) VALUES (2, 'Gomez', 'Rosario', 'Santa Fe', 1, 150)")
        Menu(Function(p) p.ClientesPorToolStripMenuItem)
        Dim f = Abierta(Of ClientesPorLocalidad)()
        Dim Desde = DateTime.Now
        ' Messages are counted before printing so that only those raised by this print are joined
        ' below. An empty string means there were none.
        Dim Avisos = Pantalla.Mensajes.Count
        Pantalla.EnUi(Sub() f.Button9.PerformClick())
        ' Both customers are printed, with no error on the way.
        Dim Texto = Pantalla.TextoImpreso(Desde, "Listado de Clientes")
        Assert.Contains("perez", Texto)
        Assert.Contains("gomez", Texto)
        Assert.Equal("", String.Join(" | ", Pantalla.Mensajes.Skip(Avisos)))
    End Sub

End Class
