Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports PVentasNet
Imports PVentasNet.My

''' <summary>
''' ABMs > Artículos and ABMs > Proveedores, as the user works them: add with the look-ups of the
''' related tables (F8 buttons through ItemSel), find with F8 and the search button, modify, cancel,
''' delete and pay a supplier; what is saved is read back from the database.
''' </summary>
Public Class ABMTests
    Implements IDisposable

    ''' <summary>
    ''' Value returned by Pantalla.Arrancar in the constructor, handed to every TablasDePrueba call
    ''' through Ejecutar and Leer, so all writes and reads of one test go to the same place.
    ''' </summary>
    Private ReadOnly Carpeta As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this start-up and seeding run before every
    ''' test. The seed rows with code 2 ('Lacteos', 'Serenisima', 'gr', 'Sachet') are the ones the
    ''' article tests pick, which is why they expect code "2".
    ''' </summary>
    Public Sub New()
        Carpeta = Pantalla.Arrancar()
        ' Secciones gets a single row while the other catalogues get two. That is why the F9 test
        ' expects a new section to get code 2 and a new rubro, marca, unit or envase to get code
        ' 3.
        Ejecutar("INSERT INTO Rubros VALUES (1, 'Aceites', ''), (2, 'Lacteos', '')",
                 "INSERT INTO Marcas VALUES (1, 'Natura', ''), (2, 'Serenisima', '')",
                 "INSERT INTO Unidades VALUES (1, 'cc', ''), (2, 'gr', '')",
                 "INSERT INTO Envases VALUES (1, 'Botella', ''), (2, 'Sachet', '')",
                 "INSERT INTO Secciones VALUES (1, 'Comestibles', '')",
                 "INSERT INTO Clientes (Codigo, Nombre, Localidad, Provincia) VALUES (1, 'Cliente', 'Rosario', 'Santa Fe')")
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test. Resetting SinIVA to True and SumaIVA to False keeps a
    ''' VAT mode chosen in one test, which the articles form remembers, from reaching the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Pantalla.Cerrar()
        MySettings.Default.SinIVA = True
        MySettings.Default.SumaIVA = False
    End Sub

    ''' <summary>
    ''' Runs each statement separately, in the order given, so later inserts may rely on rows from
    ''' earlier ones.
    ''' </summary>
    Private Sub Ejecutar(ParamArray SQL() As String)
        For Each Texto In SQL
            TablasDePrueba.Ejecutar(Carpeta, Texto)
        Next
    End Sub

    ''' <summary>
    ''' Convert.ToString turns a Nothing scalar into "". Every assertion on it compares text, e.g.
    ''' "1" for a count or "120|500|380" for a row joined with '|'.
    ''' </summary>
    Private Function Leer(SQL As String) As String
        Return Convert.ToString(TablasDePrueba.Leer(Carpeta, SQL))
    End Function

    ''' <summary>
    ''' Inserts an article with section, rubro, marca, unit and envase all 1, stock 10, cost 100,
    ''' margin 30, price 130, VAT 21 and supplier 0. The code and description are pasted between
    ''' quotes, so they must not contain a single quote.
    ''' </summary>
    Private Sub Articulo(Codigo As String, Descripcion As String)
        Ejecutar("INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, StockMinimo, StockPedido, FechaPedido, Costo, CantidadXUnidad, Utilidades, PrecioFactura, IVA, CodProveedor) " &
                 "VALUES ('" & Codigo & "', 1, 1, 1, '" & Descripcion & "', 1, 1, 10, 0, 1, '2014-10-10 12:01:00', 100, '900', 30, 130, 21, 0)")
    End Sub

    ''' <summary>
    ''' New suppliers start with a balance of 0; tests that need a debt set Saldo with a later
    ''' UPDATE.
    ''' </summary>
    Private Sub Proveedor(Codigo As Integer, Nombre As String)
        Ejecutar("INSERT INTO Proveedores (Codigo, Denominacion, NombreContacto, Domicilio, Localidad, Provincia, Saldo) VALUES (" & Codigo & ", '" & Nombre & "', 'Juan', 'Calle 1', 'Rosario', 'Santa Fe', 0)")
    End Sub

    ''' <summary>Answers the next ItemSel by clicking the row that shows texto, as the user does.</summary>
    Friend Shared Sub Elegir(texto As String)
        ' Registers the answer before the caller's next action opens the list, which is why every
        ' Elegir call comes just before the click or key that shows ItemSel. The predicate returns
        ' False for any other form and while the grid has no rows yet.
        Pantalla.Contestar(Function(f)
                               Dim Lista = TryCast(f, ItemSel)
                               If Lista Is Nothing OrElse Lista.DataGrid1.RowCount = 0 Then Return False
                               ' Matches the text against any cell of the row, so a bar code
                               ' ("7790002"), a name ("Mayorista Norte") or a unit ("gr") all
                               ' work. First throws InvalidOperationException when no row shows
                               ' the text.
                               Dim Fila = Lista.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) Convert.ToString(c.Value) = texto))
                               ' A DataGridView refuses a hidden cell as CurrentCell, so the first
                               ' visible cell is taken. This makes Fila the current row when the
                               ' click is raised.
                               Lista.DataGrid1.CurrentCell = Fila.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                               ' OnClick is protected, so it is reached through Evento by
                               ' reflection rather than called directly.
                               Evento(Lista.DataGrid1, "OnClick", EventArgs.Empty)
                               Return True
                           End Function)
    End Sub

    ''' <summary>Raises a control's event as the user's click or key does.</summary>
    Private Shared Sub Evento(Control As Control, Metodo As String, Args As EventArgs)
        ' The method is looked up on the base Control type, where OnClick, OnKeyDown and
        ' OnKeyPress are declared. Invoke still dispatches to any override, so the form's own
        ' handlers run. A misspelled name gives Nothing from GetMethod and then a
        ' NullReferenceException.
        GetType(Control).GetMethod(Metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Control, {Args})
    End Sub

    Private Function AbrirArticulos() As ABMArticulos
        ' Opens the form through the main window's menu button, as the user does, then reads back
        ' the default instance in a second UI call.
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.Articulos.PerformClick())
        Return Pantalla.EnUi(Function() MyProject.Forms.ABMArticulos)
    End Function

    Private Function AbrirProveedores() As ABMProveedores
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.Proveedores.PerformClick())
        Return Pantalla.EnUi(Function() MyProject.Forms.ABMProveedores)
    End Function

    <Fact>
    Public Sub AltaDeArticuloConSusTablasRelacionadas()
        ' Supplier 7 exists only so that the supplier list has a row to pick.
        Proveedor(7, "Distribuidora Sur")
        Dim A = AbrirArticulos()
        Pantalla.EnUi(Sub()
                          A.cmdAdd.PerformClick()
                          A.CodigoBarras.Text = "7790001"
                          A.CodigoSeccion.Text = "1"
                      End Sub)
        ' Each pair holds the row text to choose and the F8 button that opens its list. Elegir has
        ' to come before the click, because the answer is waiting when the list appears.
        For Each Eleccion In {Tuple.Create("Lacteos", A.AddRubro), Tuple.Create("Serenisima", A.AddMarca), Tuple.Create("gr", A.AddUnidad), Tuple.Create("Sachet", A.AddEnvase), Tuple.Create("Distribuidora Sur", A.AddProveedor)}
            Elegir(Eleccion.Item1)
            Pantalla.EnUi(Sub() Eleccion.Item2.PerformClick())
        Next
        Pantalla.EnUi(Sub()
                          ' The four lookups land on the seeded code-2 rows, and the supplier
                          ' lands on the 7 inserted above.
                          Assert.Equal({"2", "2", "2", "2", "7"}, {A.CodigoRubro.Text, A.CodigoMarca.Text, A.CodigoUnidad.Text, A.CodigoEnvase.Text, A.CodigoProveedor.Text})
                          A.TextoDescripcion.Text = "Leche entera"
                          A.CantidadPorUnidad.Text = "1000"
                          A.CantidadStock.Text = "10"
                          A.PorcentajeIVA.Text = "21"
                          A.Costo.Text = "100"
                          A.PorcentajeUtilidad.Text = "30"
                          A.cmdUpdate.PerformClick()
                          ' Saved: the form is back to browsing, showing the new article.
                          Assert.True(A.cmdAdd.Visible And A.CodigoBarras.ReadOnly And A.BuscarCodigo.Enabled And Not A.AddRubro.Enabled)
                          Assert.Equal("Leche entera", A.TextoDescripcion.Text)
                      End Sub)
        ' CAST keeps the stock as "10" in the joined text. Section 1 comes from the code typed at
        ' the start.
        Assert.Equal("Leche entera|2|2|2|2|7|1|10|1000", Leer("SELECT Descripcion||'|'||CodRubro||'|'||CodMarca||'|'||CodUnidad||'|'||CodEnvase||'|'||CodProveedor||'|'||CodSeccion||'|'||CAST(Stock AS INTEGER)||'|'||CantidadXUnidad FROM Articulos WHERE CodBarras='7790001'"))
        ' Without VAT the price is the cost plus the margin.
        Assert.Equal(130D, CDec(Leer("SELECT PrecioFactura FROM Articulos WHERE CodBarras='7790001'")))
    End Sub

    <Fact>
    Public Sub ArticuloSeBuscaConF8YConElBotonYSeModifica()
        ' Two articles, so each search path has to land on the one chosen and not simply on the
        ' first row.
        Articulo("7790001", "Aceite girasol")
        Articulo("7790002", "Aceite oliva")
        Dim A = AbrirArticulos()
        ' F8 in the search box and the search button both open the list of articles.
        Elegir("7790002")
        ' F8 is raised through OnKeyDown on the search box, with the answer for 7790002 already
        ' registered.
        Pantalla.EnUi(Sub() Evento(A.Buscar, "OnKeyDown", New KeyEventArgs(Keys.F8)))
        Assert.Equal("Aceite oliva", Pantalla.EnUi(Function() A.TextoDescripcion.Text))
        Elegir("7790001")
        ' The search button path picks the other article, 7790001.
        Pantalla.EnUi(Sub() A.BuscarCodigo.PerformClick())
        Pantalla.EnUi(Sub()
                          Assert.Equal("Aceite girasol", A.TextoDescripcion.Text)
                          A.cmdModif.PerformClick()
                          Assert.False(A.TextoDescripcion.ReadOnly)
                          A.TextoDescripcion.Text = "Aceite de girasol"
                          A.cmdUpdate.PerformClick()
                      End Sub)
        Assert.Equal("Aceite de girasol", Leer("SELECT Descripcion FROM Articulos WHERE CodBarras='7790001'"))
        ' The untouched second article shows that the update wrote only the row of the code on
        ' screen.
        Assert.Equal("Aceite oliva", Leer("SELECT Descripcion FROM Articulos WHERE CodBarras='7790002'"))
    End Sub

    <Fact>
    Public Sub ArticuloCanceladoNoCambiaYEliminadoSeBorra()
        Articulo("7790001", "Aceite girasol")
        Dim A = AbrirArticulos()
        Pantalla.EnUi(Sub()
                          ' The code typed in the search box and Enter load the article.
                          A.Buscar.Text = "7790001"
                          ' ChrW(13) is the character Enter produces in KeyPress.
                          Evento(A.Buscar, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                          A.cmdModif.PerformClick()
                          A.TextoDescripcion.Text = "Otro"
                          ' cmdRefresh acts as cancel here: it puts back the stored description
                          ' and leaves edit mode without writing.
                          A.cmdRefresh.PerformClick()
                          Assert.Equal("Aceite girasol", A.TextoDescripcion.Text)
                          Assert.True(A.TextoDescripcion.ReadOnly And A.cmdModif.Visible And Not A.cmdUpdate.Visible)
                      End Sub)
        Assert.Equal("Aceite girasol", Leer("SELECT Descripcion FROM Articulos WHERE CodBarras='7790001'"))
        ' Deleting asks first: No keeps the article, Yes deletes it and blanks the form.
        Pantalla.ContestarMensaje(DialogResult.No)
        Pantalla.EnUi(Sub() A.cmdDelete.PerformClick())
        Assert.Equal("1", Leer("SELECT count(*) FROM Articulos"))
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() A.cmdDelete.PerformClick())
        Assert.Equal("0", Leer("SELECT count(*) FROM Articulos"))
        ' After a confirmed delete the form is left blank, so the bar code box reads "".
        Assert.Equal("", Pantalla.EnUi(Function() A.CodigoBarras.Text))
    End Sub

    <Fact>
    Public Sub AltaDeProveedorConLocalidadProvinciaYRubro()
        ' With supplier 4 as the only row, the form proposes code 5 for the new one, and the saved
        ' row is read back under that code.
        Proveedor(4, "Mayorista Norte")
        Dim P = AbrirProveedores()
        Pantalla.EnUi(Sub()
                          P.cmdAdd.PerformClick()
                          ' The next code is proposed.
                          Assert.Equal("5", P.txtFields0.Text)
                          P.txtFields1.Text = "Distribuidora Sur"
                          P.txtFields2.Text = "Ana"
                          P.txtFields3.Text = "Calle 2"
                      End Sub)
        ' Command3 picks the locality, Command1 the province, Command4 the VAT condition and
        ' Command5 the rubro provided.
        For Each Eleccion In {Tuple.Create("Rosario", P.Command3), Tuple.Create("Santa Fe", P.Command1), Tuple.Create("Exento", P.Command4), Tuple.Create("Lacteos", P.Command5)}
            Elegir(Eleccion.Item1)
            Pantalla.EnUi(Sub() Eleccion.Item2.PerformClick())
        Next
        Pantalla.EnUi(Sub()
                          ' Locality and province are stored as the chosen text, while the VAT
                          ' condition ("Exento") and the rubro ("Lacteos") are stored as their
                          ' codes 3 and 2.
                          Assert.Equal({"Rosario", "Santa Fe", "3", "2"}, {P.txtFields4.Text, P.txtFields5.Text, P.txtFields7.Text, P.txtFields9.Text})
                          P.cmdUpdate.PerformClick()
                          ' After saving, the form returns to browsing: add visible, fields
                          ' read-only, search button enabled again.
                          Assert.True(P.cmdAdd.Visible And P.txtFields1.ReadOnly And P.Command2.Enabled)
                      End Sub)
        Assert.Equal("Distribuidora Sur|Ana|Calle 2|Rosario|Santa Fe|3|2", Leer("SELECT Denominacion||'|'||NombreContacto||'|'||Domicilio||'|'||Localidad||'|'||Provincia||'|'||CondIVA||'|'||CodRubroProvisto FROM Proveedores WHERE Codigo=5"))
    End Sub

    <Fact>
    Public Sub ProveedorSeBuscaSeModificaSeCancelaYSeElimina()
        Proveedor(1, "Distribuidora Sur")
        Proveedor(2, "Mayorista Norte")
        Dim P = AbrirProveedores()
        Elegir("Mayorista Norte")
        ' txtFields101 is the search box on this form; F8 there opens the list answered by Elegir.
        Pantalla.EnUi(Sub() Evento(P.txtFields101, "OnKeyDown", New KeyEventArgs(Keys.F8)))
        ' Choosing "Mayorista Norte" loads supplier 2.
        Assert.Equal("2", Pantalla.EnUi(Function() P.txtFields0.Text))
        Elegir("Distribuidora Sur")
        Pantalla.EnUi(Sub() P.Command2.PerformClick())
        Pantalla.EnUi(Sub()
                          Assert.Equal("Distribuidora Sur", P.txtFields1.Text)
                          P.cmdModif.PerformClick()
                          ' In edit mode the code stays read-only and searching is disabled, while
                          ' the lookup buttons such as Command1 are enabled.
                          Assert.True(Not P.txtFields1.ReadOnly And P.txtFields0.ReadOnly And P.Command1.Enabled And Not P.Command2.Enabled)
                          P.txtFields1.Text = "Distribuidora del Sur"
                          P.cmdUpdate.PerformClick()
                          ' A second edit is cancelled, so the refresh must restore the value
                          ' saved a moment ago ("Distribuidora del Sur"), not the original name.
                          P.cmdModif.PerformClick()
                          P.txtFields1.Text = "Otro"
                          P.cmdRefresh.PerformClick()
                          Assert.Equal("Distribuidora del Sur", P.txtFields1.Text)
                      End Sub)
        Assert.Equal("Distribuidora del Sur", Leer("SELECT Denominacion FROM Proveedores WHERE Codigo=1"))
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() P.cmdDelete.PerformClick())
        ' Delete removes only the supplier on screen (1), leaving "2".
        Assert.Equal("2", Leer("SELECT group_concat(Codigo) FROM Proveedores"))
    End Sub

    <Fact>
    Public Sub PagoAProveedorYSusPagos()
        Proveedor(1, "Distribuidora Sur")
        ' Opening debt of 500 for the payment to reduce.
        Ejecutar("UPDATE Proveedores SET Saldo=500 WHERE Codigo=1")
        Dim P = AbrirProveedores()
        Pantalla.EnUi(Sub()
                          P.txtFields101.Text = "1"
                          ' Loads supplier 1 by typing its code and pressing Enter in the search
                          ' box.
                          Evento(P.txtFields101, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                          P.cmdPago.PerformClick()
                          ' Payment mode shows the amount box and the save button and hides add.
                          Assert.True(P.TextBox4.Visible And P.cmdUpdate.Visible And Not P.cmdAdd.Visible)
                          P.TextBox4.Text = "120"
                          P.cmdUpdate.PerformClick()
                      End Sub)
        ' The payment row keeps both balances: 500 before, 500 − 120 = 380 after.
        Assert.Equal("120|500|380", Leer("SELECT Pago||'|'||SaldoAnterior||'|'||SaldoFinal FROM PagosDeudasProveedores WHERE CodProveedor=1"))
        ' The supplier's own balance is updated to the same final figure.
        Assert.Equal("380", Leer("SELECT Saldo FROM Proveedores WHERE Codigo=1"))
        ' Ver Pagos lists the supplier's payments.
        Dim Filas As Integer = -1
        ' Registered before Button1 opens the viewer; it reads the row count and closes the
        ' viewer.
        Pantalla.Contestar(Of VisorPagosProveedores)(Sub(v)
                                                         Filas = v.grdDataGrid.RowCount
                                                         v.Close()
                                                     End Sub)
        Pantalla.EnUi(Sub() P.Button1.PerformClick())
        Assert.Equal(1, Filas)
    End Sub

    <Fact>
    Public Sub PagoAProveedorConCentavosSeImprimeConSuImporte()
        ' Prints go to the machine's default printer, whose name PrinterSettings reports.
        MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
        Proveedor(1, "Distribuidora Sur")
        Ejecutar("UPDATE Proveedores SET Saldo=500, Email='ventas@sur.example' WHERE Codigo=1")
        Dim P = AbrirProveedores()
        ' Time taken one second before the payment, given to TextoImpreso together with the
        ' heading to look for.
        Dim Desde = DateTime.Now.AddSeconds(-1)
        Pantalla.EnUi(Sub()
                          P.txtFields101.Text = "1"
                          Evento(P.txtFields101, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                          P.cmdPago.PerformClick()
                          ' The amount is typed with a comma as decimal separator; the database
                          ' then holds 120.25, and 500 − 120.25 = 379.75.
                          P.TextBox4.Text = "120,25"
                          P.Comprobante.Checked = True
                          P.ComboDoc.Text = "Comprobante X"
                          P.cmdUpdate.PerformClick()
                      End Sub)
        Assert.Equal("120.25|500|379.75", Leer("SELECT Pago||'|'||SaldoAnterior||'|'||SaldoFinal FROM PagosDeudasProveedores WHERE CodProveedor=1"))
        ' The receipt X shows the amount paid (the sheet cuts the line after its units).
        Assert.Matches("Pago de Cuenta Corriente:\s+Efectivo\s+\$\s?120\b", TextoImpreso(Desde, "Pago de Cuenta Corriente"))
    End Sub

    <Fact>
    Public Sub EstadoDeCuentaDelProveedorSeExporta()
        Proveedor(1, "Distribuidora Sur")
        ' A purchase on account of 800 yesterday, then a payment of 120.25 today that takes the
        ' balance from 800 to 679.75.
        Ejecutar("INSERT INTO PagosProveedores (CodCompra, Fecha, CodTipoPago, Pago, Vuelto, CodProveedor) VALUES (9, '" & Now.AddDays(-1).ToString("yyyy-MM-dd") & " 10:00:00', 2, 800, 0, 1)",
                 "INSERT INTO PagosDeudasProveedores (CodProveedor, FechaPago, Pago, SaldoAnterior, SaldoFinal, TipoPago) VALUES (1, '" & Now.ToString("yyyy-MM-dd") & " 00:00:01', 120.25, 800, 679.75, 'Efectivo')")
        Dim P = AbrirProveedores()
        Pantalla.EnUi(Sub()
                          P.txtFields101.Text = "1"
                          Evento(P.txtFields101, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                      End Sub)
        ' Ver Pagos, Exportar Informe a Excel: the purchase on account, then the payment with its balance.
        Dim Antes = DateTime.Now.AddSeconds(-1)
        ' The export and close are posted with BeginInvoke, so they run from the viewer's message
        ' loop after this callback has returned.
        Pantalla.Contestar(Of VisorPagosProveedores)(Sub(v) v.BeginInvoke(Sub()
                                                                               v.Button6.PerformClick()
                                                                               v.Close()
                                                                           End Sub))
        Pantalla.EnUi(Sub() P.Button1.PerformClick())
        ' The export is found by its header cell, among output written after Antes.
        Dim Texto = TextoExportado(Antes, "<th>NroCompra</th>")
        ' (?s) lets .* cross lines between the purchase row and the payment row, and [,.] accepts
        ' either decimal separator.
        Assert.Matches("(?s)<td>9</td><td>C\.C\.</td><td>0</td><td>800</td>.*<td>Pago</td><td>Efectivo</td><td>800</td><td>0</td><td>-120[,.]25</td><td>679[,.]75</td>", Texto)
    End Sub

    ''' <summary>Opens the supplier's Ver Pagos from ABMs > Proveedores, runs accion on it and closes it.</summary>
    Private Sub EnVerPagos(Codigo As String, accion As Action(Of VisorPagosProveedores))
        ' Shared by the statement tests: load the supplier by code with Enter, then open Ver Pagos
        ' with accion queued on it.
        Dim P = AbrirProveedores()
        Pantalla.EnUi(Sub()
                          P.txtFields101.Text = Codigo
                          Evento(P.txtFields101, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                      End Sub)
        Pantalla.Contestar(Of VisorPagosProveedores)(Sub(v) v.BeginInvoke(Sub()
                                                                               accion(v)
                                                                               v.Close()
                                                                           End Sub))
        Pantalla.EnUi(Sub() P.Button1.PerformClick())
    End Sub

    ''' <summary>The statement's preview (imprimir Informe Saldo ...), closed once drawn; returns the pages it drew.</summary>
    Private Shared Function VistaPrevia(v As VisorPagosProveedores) As Integer
        ' Dibujadas stays -1 until the first EndPrint, so a return of -1 means no print pass
        ' finished within the limit.
        Dim Paginas As Integer = 0, Dibujadas As Integer = -1
        Dim Contar As PrintPageEventHandler = Sub(s, e) Paginas += 1
        ' Only the first EndPrint records the count, so a later pass over the same document cannot
        ' change the result.
        Dim Fin As PrintEventHandler = Sub(s, e) If Dibujadas < 0 Then Dibujadas = Paginas
        Dim Limite = DateTime.Now.AddSeconds(20)
        AddHandler v.ImprimirInformeCC.PrintPage, Contar
        AddHandler v.ImprimirInformeCC.EndPrint, Fin
        ' The preview dialog is closed only after the first pass has ended, or once the 20-second
        ' limit has passed.
        Pantalla.Contestar(Function(f)
                               If TypeOf f IsNot PrintPreviewDialog OrElse (Dibujadas < 0 AndAlso DateTime.Now < Limite) Then Return False
                               f.Close()
                               Return True
                           End Function)
        ' Button3 starts the preview. The handlers are removed afterwards, so a second VistaPrevia
        ' on the same viewer counts from zero.
        v.Button3.PerformClick()
        RemoveHandler v.ImprimirInformeCC.PrintPage, Contar
        RemoveHandler v.ImprimirInformeCC.EndPrint, Fin
        Return Dibujadas
    End Function

    <Fact>
    Public Sub EstadoDeCuentaQueLlenaLaHojaEsDeUnaPagina()
        MySettings.Default.Impresora = New PrinterSettings().PrinterName
        Proveedor(1, "Distribuidora Sur")
        ' No email and no notes.
        Ejecutar("UPDATE Proveedores SET Telefono='4401', CondIVA=1, NroDeCUIT='20-1' WHERE Codigo=1")
        ' 30 purchases on account, as many rows as a sheet holds.
        Ejecutar("INSERT INTO PagosProveedores (CodCompra, Fecha, CodTipoPago, Pago, Vuelto, CodProveedor) VALUES " &
                 String.Join(", ", Enumerable.Range(1, 30).Select(Function(n) "(" & n & ", '" & Now.AddDays(-1).ToString("yyyy-MM-dd") & " 10:" & n.ToString("00") & ":00', 2, 10, 0, 1)")))
        Dim Paginas As Integer = -1
        EnVerPagos("1", Sub(v) Paginas = VistaPrevia(v))
        Assert.Equal(1, Paginas)
        ' Besides one page, no data error message may have been shown while the statement was
        ' built.
        Assert.DoesNotContain("Error en datos Proveedores", Pantalla.Mensajes)
    End Sub

    <Fact>
    Public Sub EstadoDeCuentaTrasUnaVistaPreviaInterrumpidaEmpiezaDeCero()
        MySettings.Default.Impresora = New PrinterSettings().PrinterName
        Proveedor(1, "Distribuidora Sur")
        ' Same supplier details as the one-page test.
        Ejecutar("UPDATE Proveedores SET Telefono='4401', CondIVA=1, NroDeCUIT='20-1' WHERE Codigo=1")
        ' A purchase of 300, one with no amount, where the statement stops, and one of 800 the day after.
        Ejecutar("INSERT INTO PagosProveedores (CodCompra, Fecha, CodTipoPago, Pago, Vuelto, CodProveedor) VALUES " &
                 "(7, '" & Now.AddDays(-3).ToString("yyyy-MM-dd") & " 10:00:00', 2, 300, 0, 1), (8, '" & Now.AddDays(-2).ToString("yyyy-MM-dd") & " 10:00:00', 2, NULL, 0, 1), " &
                 "(9, '" & Now.AddDays(-1).ToString("yyyy-MM-dd") & " 10:00:00', 2, 800, 0, 1)")
        ' Taken before both previews, so TextoImpreso searches everything printed from here on and
        ' relies on the heading to find the second statement.
        Dim Desde = DateTime.Now.AddSeconds(-1)
        EnVerPagos("1", Sub(v)
                            ' Mono's preview keeps a PrintControllerWithStatusDialog that it finds on the
                            ' document: this one sends the preview's pages to the PDF printer too.
                            v.ImprimirInformeCC.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController())
                            ' The first preview covers the purchase of 300; its page count is not
                            ' checked.
                            VistaPrevia(v)
                            ' Again from the day of the purchase of 800.
                            v.Fecha1.Value = DateTime.Today.AddDays(-1)
                            VistaPrevia(v)
                            ' Cleared so the document goes back to its default controller once the
                            ' viewer is done.
                            v.ImprimirInformeCC.PrintController = Nothing
                        End Sub)
        ' The purchase of 800 alone: the balance starts from 0, not from the 300 of the first preview.
        Dim Texto = TextoImpreso(Desde, "Fechas Incluidas:" & DateTime.Today.AddDays(-1).ToString("dd/MM/yyyy"))
        ' The purchase of 800 and a running balance of 800. 1.100,00 would be 300 + 800 carried
        ' over from the first preview.
        Assert.Matches("C\.C\. +\$ ?800,00 +\$ ?800,00", Texto)
        Assert.DoesNotContain("1.100,00", Texto)
    End Sub

    <Fact>
    Public Sub ElModoDeIvaFijaElPrecioYSeRecuerda()
        Dim A = AbrirArticulos()
        Pantalla.EnUi(Sub()
                          A.cmdAdd.PerformClick()
                          A.IVACompuesto.Checked = True
                          A.Costo.Text = "100"
                          A.PorcentajeIVA.Text = "21"
                          A.PorcentajeUtilidad.Text = "30"
                          ' VAT on top of the marked-up cost: 100 * 1,30 * 1,21.
                          Assert.Equal(Format(157.3D, "C" & InicioCarga.D), A.PrecioFactura.Text)
                          ' In this mode the margin labels carry "(+IVA)".
                          Assert.Equal("Utilidades 1 % (+IVA):", A.Util01.Text)
                          A.IVASimple.Checked = True
                          A.PorcentajeUtilidad.Text = "31"
                          ' Margin and VAT both on the cost: 100 * (1 + 0,31 + 0,21).
                          Assert.Equal(Format(152D, "C" & InicioCarga.D), A.PrecioFactura.Text)
                          A.cmdRefresh.PerformClick()
                          ' The add is cancelled and the form closed, so nothing is saved; only
                          ' the chosen mode must survive.
                          A.cmdClose.PerformClick()
                      End Sub)
        ' The form opens again in the mode last chosen.
        A = AbrirArticulos()
        ' Reopened, the form shows the simple VAT mode, not the no-VAT one, with its labels.
        Assert.True(Pantalla.EnUi(Function() A.IVASimple.Checked And Not A.SinIVA.Checked And A.Util02.Text = "Utilidades 2 % (+IVA):"))
    End Sub

    <Fact>
    Public Sub EnterEnElPrecioConCostoCeroNoRompeElFormulario()
        Dim A = AbrirArticulos()
        Pantalla.EnUi(Sub()
                          A.cmdAdd.PerformClick()
                          A.SinIVA.Checked = True
                          A.Costo.Text = "0"
                          ' A price of 10 over a cost of 0 has no margin to work out.
                          A.PrecioFactura.Text = "10"
                          ' Enter in the price turns it back into a margin, which a zero cost can't give.
                          Evento(A.PrecioFactura, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                          ' The form must still be in add mode afterwards: save visible and the
                          ' code editable.
                          Assert.True(A.cmdUpdate.Visible And Not A.CodigoBarras.ReadOnly)
                      End Sub)
    End Sub

    <Fact>
    Public Sub UnCampoObligatorioVacioNoSeGuarda()
        Articulo("7790001", "Aceite girasol")
        Dim A = AbrirArticulos()
        Pantalla.EnUi(Sub()
                          A.Buscar.Text = "7790001"
                          Evento(A.Buscar, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                          ' Starting an add while an article is shown keeps its fields, so only
                          ' the unit is missing.
                          A.cmdAdd.PerformClick()
                          ' The new article reuses the one on screen, but without a unit.
                          A.CodigoBarras.Text = "7790009"
                          A.CodigoUnidad.Text = ""
                          A.cmdUpdate.PerformClick()
                          ' The save is refused and the form stays in add mode.
                          Assert.True(A.cmdUpdate.Visible And Not A.CodigoBarras.ReadOnly)
                      End Sub)
        Assert.Contains("¡Debe completar los Campos Coloreados!", Pantalla.Mensajes)
        Assert.Equal("0", Leer("SELECT count(*) FROM Articulos WHERE CodBarras='7790009'"))
        ' Cleared so the next Contains checks the message from the suppliers form alone.
        Pantalla.Mensajes.Clear()
        Dim P = AbrirProveedores()
        Pantalla.EnUi(Sub()
                          P.cmdAdd.PerformClick()
                          P.txtFields1.Text = "Distribuidora Sur"
                          P.txtFields2.Text = "Ana"
                          P.txtFields3.Text = "Calle 2"
                          P.txtFields4.Text = "Rosario"
                          ' Province and the other later fields are left empty, so this save must
                          ' be refused too.
                          P.cmdUpdate.PerformClick()
                          Assert.True(P.cmdUpdate.Visible And Not P.txtFields1.ReadOnly)
                      End Sub)
        Assert.Contains("¡Debe completar los Campos Coloreados!", Pantalla.Mensajes)
        ' The suppliers table was empty at the start and stays so.
        Assert.Equal("0", Leer("SELECT count(*) FROM Proveedores"))
    End Sub

    <Fact>
    Public Sub ArticuloSinSeccionSeGuardaConSeccionCero()
        Articulo("7790001", "Aceite girasol")
        Dim A = AbrirArticulos()
        Pantalla.EnUi(Sub()
                          A.Buscar.Text = "7790001"
                          Evento(A.Buscar, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                          A.cmdAdd.PerformClick()
                          ' The new article reuses the one on screen, but without a section.
                          A.CodigoBarras.Text = "7790009"
                          ' Unlike a missing unit, a missing section does not block the save.
                          A.CodigoSeccion.Text = ""
                          A.cmdUpdate.PerformClick()
                      End Sub)
        ' The empty section is stored as 0.
        Assert.Equal("0", Leer("SELECT CodSeccion FROM Articulos WHERE CodBarras='7790009'"))
    End Sub

    <Fact>
    Public Sub LosBotonesF9AbrenSuCatalogoComoDialogoYSeEligeLoAgregado()
        Dim A = AbrirArticulos()
        Pantalla.EnUi(Sub() A.cmdAdd.PerformClick())
        ' Each tuple holds the F9 button that opens the catalogue, the F8 button that picks from
        ' it, the code box, and the code the new row should get. That is 2 for sections (one
        ' seeded row), 3 for rubro, marca, unit and envase (two seeded rows), and 1 for suppliers
        ' (none seeded).
        For Each Catalogo In {Tuple.Create(A.EditSeccion, A.AddSeccion, A.CodigoSeccion, "2"), Tuple.Create(A.EditRubro, A.AddRubro, A.CodigoRubro, "3"), Tuple.Create(A.EditMarca, A.AddMarca, A.CodigoMarca, "3"),
                              Tuple.Create(A.EditUnidad, A.AddUnidad, A.CodigoUnidad, "3"), Tuple.Create(A.EditEnvase, A.AddEnvase, A.CodigoEnvase, "3"), Tuple.Create(A.EditProveedor, A.AddProveedor, A.CodigoProveedor, "1")}
            ' The catalogue, shown as a dialog, adds a row; (F8) then chooses it.
            Pantalla.Contestar(Function(f)
                                   ' Declared as Object so that cmdAdd, cmdUpdate and cmdClose
                                   ' bind late, whatever the catalogue's form type.
                                   Dim Ventana As Object = f
                                   ' Only modal forms whose type name starts with "ABM" are
                                   ' answered, so the articles form underneath, which is not
                                   ' modal, is skipped.
                                   If Not f.Modal Or Not f.GetType().Name.StartsWith("ABM") Then Return False
                                   Ventana.cmdAdd.PerformClick()
                                   ' Like must match the whole name, so "txtFields[1-5]" takes
                                   ' txtFields1 to txtFields5 and not longer names such as
                                   ' txtFields101.
                                   For Each Campo In Pantalla.Controles(f).Where(Function(c) c.Name Like "txtFields[1-5]")
                                       Campo.Text = "Nuevo"
                                   Next
                                   Ventana.cmdUpdate.PerformClick()
                                   Ventana.cmdClose.PerformClick()
                                   Return True
                               End Function)
            Pantalla.EnUi(Sub() Catalogo.Item1.PerformClick())
            Elegir("Nuevo")
            ' The row just added, shown as "Nuevo", is picked through the F8 list, and its code
            ' must land in the code box.
            Pantalla.EnUi(Sub() Catalogo.Item2.PerformClick())
            Assert.Equal(Catalogo.Item4, Pantalla.EnUi(Function() Catalogo.Item3.Text))
        Next
        ' The menu still opens a catalogue inside the main window, with the new row.
        Pantalla.EnUi(Sub() MyProject.Forms.Principal.ToolStripMenuItem4.PerformClick())
        ' Opened from the menu, the sections catalogue is an MDI child and lists 2 rows: the
        ' seeded one and the one added above.
        Assert.True(Pantalla.EnUi(Function() MyProject.Forms.ABMSecciones.IsMdiChild And MyProject.Forms.ABMSecciones.grdDataGrid.RowCount = 2))
    End Sub
End Class
