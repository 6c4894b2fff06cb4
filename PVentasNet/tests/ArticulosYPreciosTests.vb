Imports System.IO
Imports Mono.Data.Sqlite
Imports PVentasNet
Imports PVentasNet.My

''' <summary>Reads and writes the test's databases beside the program, and opens the program's menu items.</summary>
Friend Module TablasDePrueba

    ''' <summary>
    ''' Each call opens its own connection to Ventas.mdb in the given folder and closes it at the
    ''' end of the Using block, so the rows are written before the program reads them. Several
    ''' statements joined by semicolons run in one call, and the article set below relies on that.
    ''' </summary>
    Public Sub Ejecutar(ByVal Carpeta As String, ByVal SQL As String)
        Using Conexion As New SqliteConnection("Data Source=" & Path.Combine(Carpeta, "Ventas.mdb"))
            Conexion.Open()
            Using cmd As New SqliteCommand(SQL, Conexion)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' ExecuteScalar returns only the first column of the first row, as an Object. Callers convert
    ''' it themselves. A count(*) comes back as a Long, which is why one test compares it with 2L.
    ''' </summary>
    Public Function Leer(ByVal Carpeta As String, ByVal SQL As String) As Object
        Using Conexion As New SqliteConnection("Data Source=" & Path.Combine(Carpeta, "Ventas.mdb"))
            Conexion.Open()
            Using cmd As New SqliteCommand(SQL, Conexion)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Two articles of one section, rubro, brand, container and unit, and a third of another rubro.</summary>
    Public Sub Articulos(ByVal Carpeta As String)
        ' The expected figures in the tests come from these rows. Agua has stock 10, minimum 2,
        ' cost 80, margin 25 and price 100 (80 × 1.25). Soda has stock 4, minimum 6, cost 40,
        ' margin 25 and price 50, and it is the only article under its minimum. Lavandina is in
        ' rubro 2 with stock 7, minimum 1, cost 20, margin 50 and price 30 (20 × 1.5).
        Ejecutar(Carpeta, "INSERT INTO Secciones VALUES (1, 'Almacen', ''); INSERT INTO Rubros VALUES (1, 'Bebidas', ''), (2, 'Limpieza', ''); " &
                 "INSERT INTO Marcas VALUES (1, 'Sol', ''); INSERT INTO Envases VALUES (1, 'Botella', ''); INSERT INTO Unidades VALUES (1, 'Lt', ''); " &
                 "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, StockMinimo, Costo, CantidadXUnidad, Utilidades, PrecioFactura, CodProveedor) VALUES " &
                 "('7790001', 1, 1, 1, 'Agua', 1, 1, 10, 2, 80, '1', 25, 100, 0), ('7790002', 1, 1, 1, 'Soda', 1, 1, 4, 6, 40, '2', 25, 50, 0), " &
                 "('7790003', 1, 2, 1, 'Lavandina', 1, 1, 7, 1, 20, '1', 50, 30, 0)")
    End Sub

    ''' <summary>Clicks a menu item of the main window, as its user does.</summary>
    Public Sub Menu(ByVal Item As Func(Of Principal, ToolStripMenuItem))
        ' The item is chosen from the default instance of Principal, and the click runs inside
        ' Pantalla.EnUi like every other touch of a form in these tests.
        Pantalla.EnUi(Sub() Item(MyProject.Forms.Principal).PerformClick())
    End Sub

    ''' <summary>The program's open form of type T.</summary>
    Public Function Abierta(Of T As Form)() As T
        ' First throws when no form of type T is open, so a menu click that opened nothing fails
        ' the test here.
        Return Pantalla.EnUi(Function() Application.OpenForms.OfType(Of T)().First())
    End Function
    ''' <summary>Answers the next ItemSel by clicking the row that shows texto, as the user does.</summary>
    Public Sub Elegir(ByVal Texto As String)
        ' The answer returns False for any form that is not an ItemSel, or whose grid has no rows
        ' yet. It returns True only after it has made the pick.
        Pantalla.Contestar(Function(f)
                               Dim Lista = TryCast(f, ItemSel)
                               If Lista Is Nothing OrElse Lista.DataGrid1.RowCount = 0 Then Return False
                               ' A row matches when any of its cells, hidden ones included, reads
                               ' exactly as Texto. Convert.ToString turns Nothing or DBNull into
                               ' an empty string instead of failing. First throws when no row
                               ' matches.
                               Dim Fila = Lista.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) Convert.ToString(c.Value) = Texto))
                               ' A DataGridView refuses a hidden cell as CurrentCell, so the first
                               ' visible cell of the matching row is taken.
                               Lista.DataGrid1.CurrentCell = Fila.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                               ' DataGridView has no PerformClick. Its protected OnClick is called
                               ' through reflection so the grid raises Click, as a mouse click
                               ' would, after the current row is set.
                               GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Lista.DataGrid1, {EventArgs.Empty})
                               Return True
                           End Function)
    End Sub
End Module

''' <summary>Actualizar Precios, Actualizar Stock, Imprimir Etiquetas, promotions, combos and bar codes.</summary>
Public Class ArticulosYPreciosTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so the program is
    ''' closed between tests.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Pantalla.Cerrar()
    End Sub

    <Fact>
    Public Sub ActualizarPreciosPorPorcentajeYGuardar()
        ' Arrancar returns the folder of the databases. Leer and Ejecutar need it to reach the
        ' same Ventas.mdb the program uses.
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        ' The menu item is picked by a lambda over Principal, so this helper can click any item of
        ' the main menu.
        Menu(Function(p) p.ActualizarPreciosToolStripMenuItem)
        Dim f = Abierta(Of ActualizarPrecios)()
        Pantalla.EnUi(Sub()
                          ' The grid starts with all three articles, because no filter is applied.
                          Assert.Equal(3, f.DataGrid1.RowCount)
                          f.AplicarPorcentaje.Checked = True
                          f.Precios.Checked = True
                          f.Porcentaje.Text = "10"
                          ' Button2 applies the percentage to the grid only. Nothing reaches the
                          ' database until Button3 saves.
                          f.Button2.PerformClick()
                      End Sub)
        ' The answer is queued before the click, because Button3 asks for confirmation with a
        ' modal message that would block the UI call otherwise.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.Button3.PerformClick())
        ' The 10% applies to the prices only: 100 becomes 110 and 50 becomes 55, while the cost of
        ' 80 stays as it was.
        Assert.Equal(110.0, CDbl(Leer(Carpeta, "SELECT PrecioFactura FROM Articulos WHERE CodBarras='7790001'")))
        Assert.Equal(55.0, CDbl(Leer(Carpeta, "SELECT PrecioFactura FROM Articulos WHERE CodBarras='7790002'")))
        Assert.Equal(80.0, CDbl(Leer(Carpeta, "SELECT Costo FROM Articulos WHERE CodBarras='7790001'")))
    End Sub

    <Fact>
    Public Sub ActualizarPreciosValorFijoCalculosYListas()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        Menu(Function(p) p.ActualizarPreciosToolStripMenuItem)
        Dim f = Abierta(Of ActualizarPrecios)()
        Pantalla.EnUi(Sub()
                          ' A letter typed in the amount is dropped.
                          f.Valor.Text = "6a"
                          ' The check follows the assignment directly, so the letter is already
                          ' gone once Text has been set.
                          Assert.Equal("6", f.Valor.Text)
                          ' Only the filtered rubro: a fixed cost, prices from cost and margin, then lists 2 and 3 copied from list 1.
                          f.Rubro.Text = "Bebidas"
                          f.Button1.PerformClick()
                          ' Agua and Soda are the only Bebidas, so the filter leaves two rows.
                          Assert.Equal(2, f.DataGrid1.RowCount)
                          f.Valor.Text = "60"
                          f.AplicarValorFijo.Checked = True
                          f.Costos.Checked = True
                          ' Soda's cost of 40 and Agua's cost of 80 both become the fixed 60.
                          f.Button2.PerformClick()
                          f.CalculaPrecios.Checked = True
                          ' With CalculaPrecios the price becomes cost × (1 + margin): 60 × 1.25 =
                          ' 75 for both filtered rows.
                          f.Button2.PerformClick()
                      End Sub)
        ' Queued for the message that CopiarListas shows, and answered OK.
        Pantalla.ContestarMensaje(DialogResult.OK)
        Pantalla.EnUi(Sub() f.CopiarListas.PerformClick())
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.Button3.PerformClick())
        ' Soda's new cost is 60 and its price is 60 × 1.25 = 75.
        Assert.Equal(60.0, CDbl(Leer(Carpeta, "SELECT Costo FROM Articulos WHERE CodBarras='7790002'")))
        Assert.Equal(75.0, CDbl(Leer(Carpeta, "SELECT PrecioFactura FROM Articulos WHERE CodBarras='7790002'")))
        ' List 3 of Agua holds the 75 of list 1, and its list 2 margin is the copied 25.
        Assert.Equal(75.0, CDbl(Leer(Carpeta, "SELECT PrecioFactura3 FROM Articulos WHERE CodBarras='7790001'")))
        Assert.Equal(25.0, CDbl(Leer(Carpeta, "SELECT Utilidades2 FROM Articulos WHERE CodBarras='7790001'")))
        ' Lavandina was outside the filter, so its price stays 30.
        Assert.Equal(30.0, CDbl(Leer(Carpeta, "SELECT PrecioFactura FROM Articulos WHERE CodBarras='7790003'")))
        ' Margins back from price and cost on list 2: the prices stay, the margins follow.
        Pantalla.EnUi(Sub()
                          f.Button4.PerformClick()
                          ' The expected 50 fits a cost of 20, which is Lavandina's: (30 − 20) /
                          ' 20 = 50%.
                          f.DataGrid1.Rows(2).Cells(6).Value = 30D
                          f.ListaPrecios.SelectedIndex = 1
                          f.CalculaUtilidades.Checked = True
                          f.Button2.PerformClick()
                          ' The margin is compared within three decimal places, since it is
                          ' computed as a Double.
                          Assert.Equal(50.0, CDbl(f.DataGrid1.Rows(2).Cells(5).Value), 3)
                      End Sub)
    End Sub

    <Fact>
    Public Sub ActualizarStockSumarYGuardar()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        Menu(Function(p) p.ActualizarStockToolStripMenuItem)
        ' The same article set is read fresh by this form, so the stock counts are the ones
        ' inserted above.
        Dim f = Abierta(Of ActualizarStock)()
        Pantalla.EnUi(Sub()
                          Assert.Equal(3, f.DataGrid1.RowCount)
                          ' RadioButton1 adds a signed amount, and the stock box picks the Stock
                          ' column. A negative number therefore subtracts.
                          f.RadioButton1.Checked = True
                          f.stock.Checked = True
                          f.SumaResta.Text = "-3"
                          f.Button2.PerformClick()
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.Button3.PerformClick())
        ' 10 − 3 = 7 for Agua and 4 − 3 = 1 for Soda. The minimum of Agua keeps its 2.
        Assert.Equal(7.0, CDbl(Leer(Carpeta, "SELECT Stock FROM Articulos WHERE CodBarras='7790001'")))
        Assert.Equal(1.0, CDbl(Leer(Carpeta, "SELECT Stock FROM Articulos WHERE CodBarras='7790002'")))
        Assert.Equal(2.0, CDbl(Leer(Carpeta, "SELECT StockMinimo FROM Articulos WHERE CodBarras='7790001'")))
    End Sub

    <Fact>
    Public Sub ActualizarStockFiltrosReemplazoYValorizacion()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        Menu(Function(p) p.ActualizarStockToolStripMenuItem)
        Dim f = Abierta(Of ActualizarStock)()
        Pantalla.EnUi(Sub()
                          ' Stock valued at price and cost: 10*100 + 4*50 + 7*30, 10*80 + 4*40 + 7*20.
                          Assert.Contains(Format(1410, "C2"), f.StockPrecio.Texto)
                          Assert.Contains(Format(1100, "C2"), f.StockCosto.Texto)
                          ' Under the minimum: only Soda.
                          f.StockMinCheck.Checked = True
                          f.Button1.PerformClick()
                          Assert.Equal(1, f.DataGrid1.RowCount)
                          ' The minimum filter is turned off first, so the next filter is not
                          ' combined with it.
                          f.StockMinCheck.Checked = False
                          ' Stock over 5: Agua and Lavandina; both get a new minimum of 5.
                          f.Operador.Text = ">"
                          f.ValorStock.Text = "5"
                          f.Button1.PerformClick()
                          ' Agua (10) and Lavandina (7) are over 5, and Soda (4) is not.
                          Assert.Equal(2, f.DataGrid1.RowCount)
                          ' RadioButton2 replaces values instead of adding to them, and stockmin
                          ' picks the minimum column.
                          f.RadioButton2.Checked = True
                          f.stockmin.Checked = True
                          f.Valor.Text = "5"
                          f.Button2.PerformClick()
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.Button3.PerformClick())
        ' Lavandina's minimum goes from 1 to 5. Soda was filtered out and keeps 6. Agua's stock of
        ' 10 is untouched, because only the minimum was replaced.
        Assert.Equal(5.0, CDbl(Leer(Carpeta, "SELECT StockMinimo FROM Articulos WHERE CodBarras='7790003'")))
        Assert.Equal(6.0, CDbl(Leer(Carpeta, "SELECT StockMinimo FROM Articulos WHERE CodBarras='7790002'")))
        Assert.Equal(10.0, CDbl(Leer(Carpeta, "SELECT Stock FROM Articulos WHERE CodBarras='7790001'")))
    End Sub

    <Fact>
    Public Sub ActualizarStockGuardarRespondidoNoConservaLaGrilla()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        Menu(Function(p) p.ActualizarStockToolStripMenuItem)
        Dim f = Abierta(Of ActualizarStock)()
        ' The row is found by its CodBarras cell instead of its index, so the read does not depend
        ' on the grid's order.
        Dim StockDeAgua As Func(Of Double) = Function() Pantalla.EnUi(Function() CDbl(f.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("CodBarras").Value) = "7790001").Cells("Stock").Value))
        Pantalla.EnUi(Sub()
                          f.RadioButton1.Checked = True
                          f.stock.Checked = True
                          f.SumaResta.Text = "-3"
                          f.Button2.PerformClick()
                      End Sub)
        ' Guardar Cambios answered No: nothing is written and the grid keeps the change.
        Pantalla.ContestarMensaje(DialogResult.No)
        Pantalla.EnUi(Sub() f.Button3.PerformClick())
        ' The database still holds the inserted 10, while the grid shows 7.
        Assert.Equal(10.0, CDbl(Leer(Carpeta, "SELECT Stock FROM Articulos WHERE CodBarras='7790001'")))
        Assert.Equal(7.0, StockDeAgua())
        ' Answered Yes later, the kept change is stored.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.Button3.PerformClick())
        ' The stored value is 7, not 4, so the second save writes what the grid holds and does not
        ' subtract again.
        Assert.Equal(7.0, CDbl(Leer(Carpeta, "SELECT Stock FROM Articulos WHERE CodBarras='7790001'")))
    End Sub

    <Fact>
    Public Sub ActualizarStockFilaSinMinimoNoImpideElGuardadoSiguiente()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        ' Jugo is inserted without a StockMinimo column, which gives the row with no minimum.
        Ejecutar(Carpeta, "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, Costo, CantidadXUnidad, Utilidades, PrecioFactura, CodProveedor) VALUES ('7790004', 1, 1, 1, 'Jugo', 1, 1, 8, 30, '1', 25, 40, 0)")
        Menu(Function(p) p.ActualizarStockToolStripMenuItem)
        Dim f = Abierta(Of ActualizarStock)()
        ' The row with no minimum stops the first save with a message.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        ' Two answers are queued in order: Yes for the save question, then OK for the message
        ' about the row with no minimum.
        Pantalla.ContestarMensaje(DialogResult.OK)
        Pantalla.EnUi(Sub() f.Button3.PerformClick())
        ' Once the minimum is typed in, the next save stores it.
        Pantalla.ContestarMensaje(DialogResult.Yes)
        ' The same two answers are queued again before the second save, in case it asks the same
        ' things.
        Pantalla.ContestarMensaje(DialogResult.OK)
        Pantalla.EnUi(Sub()
                          ' The minimum is set by column name on Jugo's row, inside the same UI
                          ' call as the save.
                          f.DataGrid1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("CodBarras").Value) = "7790004").Cells("StockMinimo").Value = 3
                          f.Button3.PerformClick()
                      End Sub)
        Assert.Equal(3.0, CDbl(Leer(Carpeta, "SELECT StockMinimo FROM Articulos WHERE CodBarras='7790004'")))
    End Sub

    <Fact>
    Public Sub ActualizarStockListaQueLlenaLaHojaImprimeUnaPagina()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        ' 30 articles: exactly one sheet of 30 rows.
        Ejecutar(Carpeta, String.Join("; ", Enumerable.Range(4, 27).Select(Function(n) "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, StockMinimo, Costo, CantidadXUnidad, Utilidades, PrecioFactura, CodProveedor) VALUES ('77900" & n.ToString("00") & "', 1, 1, 1, 'Agua " & n & "', 1, 1, 1, 1, 8, '1', 25, 10, 0)")))
        Menu(Function(p) p.ActualizarStockToolStripMenuItem)
        Dim f = Abierta(Of ActualizarStock)()
        Dim Paginas As Integer
        ' The answer clicks OK on a form whose type is named DialogForm. Any other form is left
        ' alone.
        Pantalla.Contestar(Function(d)
                               Dim Aceptar = Pantalla.Controles(d).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "OK")
                               If d.GetType().Name <> "DialogForm" OrElse Aceptar Is Nothing Then Return False
                               Aceptar.PerformClick()
                               Return True
                           End Function)
        ' A new PrinterSettings carries the default printer's name, so printing goes to the
        ' machine's default queue.
        Global.PVentasNet.My.MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
        ' An 8 point font, so that 30 rows fit in the sheet's height.
        Global.PVentasNet.My.MySettings.Default.TamañoFuente = New System.Drawing.Font("Arial", 8)
        Pantalla.EnUi(Sub()
                          Assert.Equal(30, f.DataGrid1.RowCount)
                          ' Each PrintPage event counts one page. Paginas is shared with the
                          ' lambda and read after the UI call returns.
                          AddHandler f.ImprimirArticulos.PrintPage, Sub(s, e) Paginas += 1
                          f.Button6.PerformClick()
                      End Sub)
        ' All 30 rows fit on one sheet, so no second page is asked for.
        Assert.Equal(1, Paginas)
    End Sub

    <Fact>
    Public Sub BalanceDeStockSumaConOperadorElegidoAArticulosSinMovimiento()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        Menu(Function(p) p.ToolStripMenuItem9)
        ' BalanceDeStock is reached through a menu item named only by its number.
        Dim f = Abierta(Of BalanceDeStock)()
        ' All articles, none sold or bought today, so none has a difference; with an operator
        ' left chosen, adding 2 to the stock still reaches all three.
        Pantalla.EnUi(Sub()
                          f.Articulos.Checked = True
                          f.Button1.PerformClick()
                          Assert.Equal(3, f.DataGrid1.RowCount)
                          f.Operador2.Text = ">"
                          f.ValorStock2.Text = "0"
                          f.RadioButton1.Checked = True
                          f.stock.Checked = True
                          f.SumaResta.Text = "2"
                          ' Button2 changes the grid, and the values are saved only after Yes on
                          ' Button3.
                          f.Button2.PerformClick()
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.Button3.PerformClick())
        ' Each stock grows by 2 (10 to 12, 4 to 6, 7 to 9), even with the ">" 0 condition left in
        ' the second filter.
        Assert.Equal(12.0, CDbl(Leer(Carpeta, "SELECT Stock FROM Articulos WHERE CodBarras='7790001'")))
        Assert.Equal(6.0, CDbl(Leer(Carpeta, "SELECT Stock FROM Articulos WHERE CodBarras='7790002'")))
        Assert.Equal(9.0, CDbl(Leer(Carpeta, "SELECT Stock FROM Articulos WHERE CodBarras='7790003'")))
    End Sub

    <Fact>
    Public Sub ImprimirEtiquetasDeLosArticulosMarcados()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        Menu(Function(p) p.ImprimirPreciosToolStripMenuItem)
        Dim f = Abierta(Of ImprimirPrecios)()
        Dim Paginas As Integer
        Dim Dialogo As String = ""
        Pantalla.Contestar(Function(d)
                               ' The answer takes any form from the Windows Forms assembly except
                               ' the message box and closes it with OK. The print dialogs are
                               ' answered this way, and the program's own forms are left alone.
                               If d.GetType().Assembly IsNot GetType(Form).Assembly OrElse d.GetType().Name = "MessageBoxForm" Then Return False
                               ' The dialog's type name is kept in Dialogo for inspection. No
                               ' assertion reads it.
                               Dialogo = d.GetType().FullName
                               d.DialogResult = DialogResult.OK
                               Return True
                           End Function)
        ' The printer configured in Configuración Impresoras: the default queue.
        Global.PVentasNet.My.MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
        Pantalla.EnUi(Sub()
                          AddHandler f.ImprimirPrecioArticulos.PrintPage, Sub(s, e) Paginas += 1
                          Assert.Equal(3, f.DataGrid1.RowCount)
                          ' The column order is checked by name, and it includes the Imprimir tick
                          ' box and the Imagen picture.
                          Assert.Equal({"Descripcion", "CodBarras", "PrecioFactura", "Imprimir", "Imagen"}, f.DataGrid1.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name).ToArray())
                          f.Button2.PerformClick()
                          ' Row 1 is Soda in this order. Unticking it after Button2 leaves Agua
                          ' and Lavandina to print.
                          f.DataGrid1.Rows(1).Cells("Imprimir").Value = False
                          f.Button6.PerformClick()
                      End Sub)
        Assert.Equal(1, Paginas)
        ' Sel ends at 2, matching the two rows still ticked.
        Assert.Equal(2, CInt(InicioCarga.Sel))
    End Sub

    <Fact>
    Public Sub CatalogoConLasImagenesDeLosMarcadosYListaAExcel()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        ' Agua and Lavandina with a red picture.
        Dim Foto As New MemoryStream
        ' An 8 × 8 bitmap filled red and saved as PNG gives a picture whose pixels are easy to
        ' find on the printed page.
        Using b As New Drawing.Bitmap(8, 8)
            Drawing.Graphics.FromImage(b).Clear(Drawing.Color.Red)
            b.Save(Foto, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' The PNG bytes become a hex blob literal X'…'. BitConverter joins the bytes with dashes,
        ' so the dashes are removed. The picture goes to Agua and Lavandina.
        Ejecutar(Carpeta, "UPDATE Articulos SET Imagen=X'" & BitConverter.ToString(Foto.ToArray()).Replace("-", "") & "' WHERE Descripcion <> 'Soda'")
        Global.PVentasNet.My.MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
        Menu(Function(p) p.ImprimirPreciosToolStripMenuItem)
        Dim f = Abierta(Of ImprimirPrecios)()
        Pantalla.ContestarImpresion()
        ' All ticked but Soda, and the catalogue printed.
        Dim Desde = DateTime.Now
        Pantalla.EnUi(Sub()
                          f.Button2.PerformClick()
                          f.DataGrid1.Rows(1).Cells("Imprimir").Value = False
                          f.Button12.PerformClick()
                      End Sub)
        ' TextoImpreso is expected to return a printed text holding Lavandina, and that text must
        ' also hold Agua.
        Assert.Contains("Agua", TextoImpreso(Desde, "Lavandina"))
        ' The page at 100 dpi (a pixel a hundredth of an inch): the first row's three slots, two with their picture.
        Dim Png = Path.Combine(Carpeta, "catalogo.png")
        Dim Pdf = Pdfs(Desde).First(Function(a) TextoDePdf(a.FullName).Contains("Lavandina")).FullName
        ' gs renders the PDF to a PNG at 100 dpi without prompts or pauses. WaitForExit makes sure
        ' the file exists before it is opened.
        Process.Start(New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=png16m -r100 -sOutputFile=""" & Png & """ """ & Pdf & """") With {.UseShellExecute = False}).WaitForExit()
        Using Pagina As New Drawing.Bitmap(Png)
            ' The three x positions are 250 pixels apart, or 2.5 inches at 100 dpi, on the same
            ' row. Red in the first two slots and not in the third shows two pictures and one slot
            ' left empty.
            Assert.Equal({True, True, False}, {170, 420, 670}.Select(Function(x) Pagina.GetPixel(x, 430).ToArgb() = Drawing.Color.Red.ToArgb()).ToArray())
        End Using
        ' The price list exports without the pictures.
        Pantalla.EnUi(Sub() f.ExportarAExcel.PerformClick())
        ' The newest PVentasNet-*.xls in the temp folder is taken. The time check below ensures it
        ' was written by this export.
        Dim Hoja = New DirectoryInfo(Path.GetTempPath()).GetFiles("PVentasNet-*.xls").OrderBy(Function(a) a.LastWriteTime).Last()
        Assert.True(Hoja.LastWriteTime >= Desde)
        ' Lavandina's row ends right after the Imprimir value, so no picture column is written.
        ' The price appears as $30,00.
        Assert.Contains("<td>7790003</td><td>$30,00</td><td>True</td></tr>", File.ReadAllText(Hoja.FullName))
    End Sub

    <Fact>
    Public Sub BuscarEnImprimirPreciosSinArticulosYConCorchete()
        Dim Carpeta = Pantalla.Arrancar()
        Menu(Function(p) p.ImprimirPreciosToolStripMenuItem)
        Dim f = Abierta(Of ImprimirPrecios)()
        ' No articles yet: Escape in the search box and the two search options leave the empty list.
        Pantalla.EnUi(Sub()
                          ' With no articles inserted, the grid starts empty.
                          Assert.Equal(0, f.DataGrid1.RowCount)
                          ' OnKeyDown is protected. Reflection calls it to deliver Escape to the
                          ' search box as a key press would.
                          GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Text1, {New KeyEventArgs(Keys.Escape)})
                          f.CheckBox2.Checked = True
                          f.CheckBox1.Checked = True
                          f.Close()
                      End Sub)
        ' With articles, a bracket typed in the search is a plain character.
        Articulos(Carpeta)
        Menu(Function(p) p.ImprimirPreciosToolStripMenuItem)
        f = Abierta(Of ImprimirPrecios)()
        ' Queued for the "No se encontraron Registros" message that the bracket search shows.
        Pantalla.ContestarMensaje(DialogResult.OK)
        Pantalla.EnUi(Sub()
                          Assert.Equal(3, f.DataGrid1.RowCount)
                          f.Text1.Text = "["
                      End Sub)
        ' Esperar waits until the search box is emptied, and only then are the recorded messages
        ' checked.
        Pantalla.Esperar(Function() f.Text1.Text = "")
        Assert.Contains("No se encontraron Registros", Pantalla.Mensajes)
    End Sub

    <Fact>
    Public Sub PromocionesGenerarEditarYBorrar()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        Menu(Function(p) p.MenuPromociones)
        Dim f = Abierta(Of GeneradorPromociones)()
        ' A promotion that ended yesterday is stored but not in force.
        Pantalla.EnUi(Sub()
                          ' Row 0 is Agua, with a 10% discount.
                          f.DataGrid1.Rows(0).Cells("Selección").Value = True
                          f.Descuento.Text = "10"
                          f.DiaDesde.Value = Today.AddDays(-10)
                          f.DiaHasta.Value = Today.AddDays(-1)
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.Button8.PerformClick())
        Assert.Contains("Se han generado 1 Promociones", Pantalla.Mensajes)
        ' ActivarPromos is called directly. PromosActivo stays False because the only promotion
        ' ended yesterday.
        InicioCarga.ActivarPromos()
        Assert.False(InicioCarga.PromosActivo)
        ' The same article again with this week's dates: the promotion is updated, not doubled.
        Pantalla.EnUi(Sub()
                          f.DiaDesde.Value = Today
                          f.DiaHasta.Value = Today.AddDays(7)
                          ' Row 0 stays ticked from before, so this run covers Agua again and adds
                          ' Soda.
                          f.DataGrid1.Rows(1).Cells("Selección").Value = True
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.Button8.PerformClick())
        ' count(*) returns a Long. Two rows, not three, show that Agua's promotion was updated
        ' instead of stored twice.
        Assert.Equal(2L, Leer(Carpeta, "SELECT count(*) FROM Promociones"))
        InicioCarga.ActivarPromos()
        Assert.True(InicioCarga.PromosActivo)
        ' The list shows the final prices; the discount of Agua is edited and Soda's promotion deleted.
        Pantalla.EnUi(Sub() f.Button6.PerformClick())
        Dim v = Abierta(Of VisorPromociones)()
        Pantalla.EnUi(Sub()
                          Assert.Equal(2, v.DataGrid1.RowCount)
                          ' The final prices are 100 less 10% = 90 and 50 less 10% = 45.
                          Assert.Equal(90.0, CDbl(v.DataGrid1.Rows(0).Cells("PrecioFinal").Value), 3)
                          Assert.Equal(45.0, CDbl(v.DataGrid1.Rows(1).Cells("PrecioFinal").Value), 3)
                          v.DataGrid1.Rows(0).Cells("Selección").Value = True
                          v.Descuento.Text = "20"
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() v.Button8.PerformClick())
        Pantalla.EnUi(Sub()
                          ' After the edit, Agua's discount is 20%, so 100 becomes 80.
                          Assert.Equal(80.0, CDbl(v.DataGrid1.Rows(0).Cells("PrecioFinal").Value), 3)
                          v.DataGrid1.Rows(1).Cells("Selección").Value = True
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() v.Button6.PerformClick())
        ' After Soda is deleted, one row is left in the viewer. The database keeps Agua's code
        ' with its 20.
        Assert.Equal(1, Pantalla.EnUi(Function() v.DataGrid1.RowCount))
        Assert.Equal("7790001", Leer(Carpeta, "SELECT CodProducto FROM Promociones"))
        Assert.Equal(20.0, CDbl(Leer(Carpeta, "SELECT Descuento FROM Promociones")))
    End Sub

    <Fact>
    Public Sub CombosGenerarYListar()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        Menu(Function(p) p.MenuCombos)
        Dim f = Abierta(Of GeneradorDeCombos)()
        ' Two of Agua and one Soda: 2 x 100 + 50 proposed, sold at 220.
        Elegir("7790001")
        Pantalla.EnUi(Sub() f.Button1.PerformClick())
        ' The second pick answers the ItemSel opened by Button3.
        Elegir("7790002")
        Pantalla.EnUi(Sub()
                          f.Cant1.Text = "2"
                          f.Button3.PerformClick()
                          f.Cant2.Text = "1"
                          ' The proposed price is 2 × 100 + 50 = 250.
                          Assert.Equal("250", f.PrecioFinal.Text)
                          f.PrecioFinal.Text = "220"
                      End Sub)
        Pantalla.ContestarMensaje(DialogResult.Yes)
        Pantalla.EnUi(Sub() f.Button8.PerformClick())
        Assert.Contains("Se ha generado un Combo", Pantalla.Mensajes)
        ' The column name has a space, so it is written in brackets.
        Assert.Equal(220.0, CDbl(Leer(Carpeta, "SELECT [Precio Total] FROM Combos WHERE CodProducto='7790001' AND CodProdAd='7790002'")))
        InicioCarga.ActivarCombos()
        Assert.True(InicioCarga.CombosActivo)
        ' The same article twice is refused.
        Pantalla.EnUi(Sub()
                          f.Codigo1.Text = "7790001"
                          f.Codigo2.Text = "7790001"
                          ' Typing the first article's code into the second box empties that box.
                          Assert.Equal("", f.Codigo2.Text)
                      End Sub)
        Pantalla.EnUi(Sub() f.Button6.PerformClick())
        Dim v = Abierta(Of VisorCombos)()
        Pantalla.EnUi(Sub()
                          Assert.Equal(1, v.DataGrid1.RowCount)
                          ' The viewer shows both figures: the real 250 and the 220 sold.
                          Assert.Equal(250.0, CDbl(v.DataGrid1.Rows(0).Cells("PrecioReal").Value), 3)
                          Assert.Equal(220.0, CDbl(v.DataGrid1.Rows(0).Cells("PrecioTotal").Value), 3)
                      End Sub)
    End Sub

    <Fact>
    Public Sub ComboCambiarLaPrimeraCantidadDespuesDeLaSegunda()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        Menu(Function(p) p.MenuCombos)
        Dim f = Abierta(Of GeneradorDeCombos)()
        Elegir("7790001")
        Pantalla.EnUi(Sub() f.Button1.PerformClick())
        Elegir("7790002")
        ' Two of Agua and one Soda, then three of Agua: 3 x 100 + 50, also after Enter.
        Pantalla.EnUi(Sub()
                          f.Cant1.Text = "2"
                          f.Button3.PerformClick()
                          ' Before the second quantity is set, only Agua counts: 2 × 100 = 200.
                          Assert.Equal("200", f.PrecioFinal.Text)
                          f.Cant2.Text = "1"
                          f.Cant1.Text = "3"
                          ' The first quantity changed after the second gives 3 × 100 + 50 = 350.
                          Assert.Equal("350", f.PrecioFinal.Text)
                      End Sub)
        Pantalla.EnUi(Sub()
                          ' Enter is delivered through the protected OnKeyDown. The total stays
                          ' 350, so the key does not add the amount again.
                          GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Cant1, {New KeyEventArgs(Keys.Enter)})
                          Assert.Equal("350", f.PrecioFinal.Text)
                      End Sub)
    End Sub

    <Fact>
    Public Sub ElegirArticuloConElPrefijoDeCodigoLocalVacio()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        ' A shop whose local code prefix was never set.
        Ejecutar(Carpeta, "INSERT INTO ConfigComercio VALUES ('Almacen Sur', 'Mitre 1', 'Rosario', 'Santa Fe', '2000', '4400', 1, '30-1', '11', 'a@b.ar', '1', NULL)")
        Menu(Function(p) p.MenuCombos)
        Dim f = Abierta(Of GeneradorDeCombos)()
        Elegir("7790001")
        ' BeginInvoke queues the click, so the UI call returns before the pick opens. Esperar then
        ' waits for the chosen code to reach Codigo1.
        Pantalla.EnUi(Sub() f.BeginInvoke(Sub() f.Button1.PerformClick()))
        Pantalla.Esperar(Function() f.Codigo1.Text = "7790001")
    End Sub

    <Fact>
    Public Sub CodigosDeBarrasConPrecioImprimenYSumanStock()
        Dim Carpeta = Pantalla.Arrancar()
        Articulos(Carpeta)
        ' A local article sold by weight: its code starts with the scale's digits, 200 a kilo, 5 kilos in stock.
        Ejecutar(Carpeta, "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, Costo, CantidadXUnidad, PrecioFactura) VALUES ('2400001', 1, 1, 1, 'Queso', 1, 1, 5, 150, '1', 200)")
        Global.PVentasNet.My.MySettings.Default.Impresora = New System.Drawing.Printing.PrinterSettings().PrinterName
        Menu(Function(p) p.ImprimirCodigosEANToolStripMenuItem)
        Dim f = Abierta(Of GenerarCodigoEan)()
        Dim Paginas As Integer
        Pantalla.EnUi(Sub()
                          AddHandler f.ImprimirCodigo.PrintPage, Sub(s, e) Paginas += 1
                          ' Without a code there is nothing to print.
                          f.Button2.PerformClick()
                          f.CConf.Checked = True
                      End Sub)
        Assert.Contains("Introduzca 8 o 13 caracteres numéricos.", Pantalla.Mensajes)
        Assert.Contains("No ha generado código de barras para imprimir.", Pantalla.Mensajes)
        Elegir("2400001")
        Pantalla.EnUi(Sub() f.Command2.PerformClick())
        ' Labels for pieces of 50 (a quarter kilo): 4 copies add one kilo.
        Pantalla.Contestar(Function(d)
                               If d.GetType().Assembly IsNot GetType(Form).Assembly OrElse d.GetType().Name = "MessageBoxForm" Then Return False
                               d.DialogResult = DialogResult.OK
                               Return True
                           End Function)
        Pantalla.EnUi(Sub()
                          Assert.Equal("2400001", f.CodigoProd.Text)
                          f.PrecioTotal.Text = "50"
                          f.Copias.Value = 4
                          f.CheckBox2.Checked = True
                          f.Button2.PerformClick()
                          ' Thirteen digits make up the code: the product's seven, five more that
                          ' follow from the price, and a check digit.
                          Assert.Equal(13, f.txtCodigoBarras.Text.Length)
                          Assert.StartsWith("240000105000", f.txtCodigoBarras.Text)
                      End Sub)
        Assert.Equal(1, Paginas)
        ' A piece of 50 at 200 a kilo is a quarter kilo, so 4 copies add 1. The stock goes from 5
        ' to 6.
        Assert.Equal(6.0, CDbl(Leer(Carpeta, "SELECT Stock FROM Articulos WHERE CodBarras='2400001'")))
    End Sub

    <Fact>
    Public Sub CodigosEanSeDibujanConSusModulosYSeGuardan()
        Pantalla.Arrancar()
        Menu(Function(p) p.ImprimirCodigosEANToolStripMenuItem)
        Dim f = Abierta(Of GenerarCodigoEan)()
        ' Modules from the first bar to the last, one pixel each, across the picture shown.
        Dim Modulos = Function(Codigo As String) Pantalla.EnUi(Function()
                                                                    f.txtCodigoBarras.Text = Codigo
                                                                    f.bGenerar.PerformClick()
                                                                    Dim Imagen As Drawing.Bitmap = f.imgEAN.Image
                                                                    Dim Barras = Enumerable.Range(0, Imagen.Width).Where(Function(x) Imagen.GetPixel(x, 20).R < 128)
                                                                    Return Barras.Last() - Barras.First() + 1
                                                                End Function)
        ' The 12 digits get their check digit and become EAN-13. From the first guard bar to the
        ' last, that is 95 modules.
        Assert.Equal(95, Modulos("779123456789"))
        ' EAN-8 measures 67 modules from its first bar to its last.
        Assert.Equal(67, Modulos("59012344"))
        ' A 7-digit code gets its check digit, as a 12-digit one does.
        Assert.Equal(67, Modulos("5901234"))
        ' The check digit of 5901234 is 4. The weighted sum is 5×3 + 9 + 0×3 + 1 + 2×3 + 3 + 4×3 =
        ' 46, and 4 more reaches 50.
        Assert.Equal("59012344", Pantalla.EnUi(Function() f.txtCodigoBarras.Text))
        ' Guardar writes the picture into the program's folder, as drawn inside the box's border.
        Dim Dibujo = Pantalla.EnUi(Function() New Drawing.Bitmap(f.imgEAN.Image))
        Pantalla.EnUi(Sub() f.Button1.PerformClick())
        Using Guardada As New Drawing.Bitmap(Path.Combine(Pantalla.EnUi(Function() MyProject.Application.Info.DirectoryPath), "EAN-59012344.bmp"))
            ' Every pixel is compared except the last four columns and rows, which hold the box's
            ' border.
            Assert.True(Enumerable.Range(0, Dibujo.Width - 4).All(Function(x) Enumerable.Range(0, Dibujo.Height - 4).All(Function(y) Guardada.GetPixel(x, y) = Dibujo.GetPixel(x, y))))
        End Using
    End Sub

End Class
