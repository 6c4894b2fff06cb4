' Lets the user pick articles to reorder from suppliers. It lists every article with its stock
' figures, narrows the list with lookup filters, finds rows as the user types, saves edited
' minimum and ordered stock back to Articulos, and prints the ticked rows as an order sheet. Load
' and CargarGrilla both fill dbDataTable, which DataGrid1 shows through the columns CofigGrid
' declares. Ticks live only in the unbound Pedido column, which GuardarCambios and
' ImprimirArticulos_PrintPage read. The print counters are fields so they persist between
' PrintPage calls, and Button6 and Button8 reset them before each job.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Public Class PedidosProveedores
    ''' <summary>
    ''' dbDataTable is the table DataGrid1 shows, and Load and CargarGrilla clear and refill it.
    ''' dbDataSet only receives the schema from FillSchema. CargarGrilla reuses this dbAdapter
    ''' field, giving it a new SelectCommand each time.
    ''' </summary>
    Dim dbAdapter As New OleDbDataAdapter
    Dim dbDataSet As New DataSet
    Dim dbDataTable As New DataTable
    ''' <summary>
    ''' Totalregistros holds the row count of the last fill and RegistroActual the zero-based row
    ''' being shown. Every handler sets RegistroActual to -1 when the count is 0, so the label reads
    ''' "Registro: 0 de 0".
    ''' </summary>
    Dim Totalregistros As Long
    Dim RegistroActual As Long
    Dim vali As New Validar
    Dim CadenaProveedor As String
    ''' <summary>
    ''' Each lookup table gets its own adapter, schema dataset and data table. The data table is
    ''' what the matching combo box binds to, so its rows feed both the drop-down list and the
    ''' autocomplete.
    ''' </summary>
    Dim RubrosdbAdapter As New OleDbDataAdapter("Select * from Rubros order by rubro", dbConnection)
    Dim RubrosdbDataset As New DataSet
    Dim RubrosdbDatatable As New DataTable
    Dim RubrosdbDataRow As DataRow
    Dim MarcasdbAdapter As New OleDbDataAdapter("Select * from Marcas order by Marca", dbConnection)
    Dim MarcasdbDataset As New DataSet
    Dim MarcasdbDatatable As New DataTable
    Dim MarcasdbDataRow As DataRow
    Dim EnvasesdbAdapter As New OleDbDataAdapter("Select * from Envases order by Envase", dbConnection)
    Dim EnvasesdbDataset As New DataSet
    Dim EnvasesdbDatatable As New DataTable
    Dim EnvasesdbDataRow As DataRow
    ''' <summary>
    ''' Only distinct descriptions are loaded, so an article name shared by several brands or
    ''' containers appears once in the Descripcion combo.
    ''' </summary>
    Dim DescripciondbAdapter As New OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", dbConnection)
    Dim DescripciondbDataset As New DataSet
    Dim DescripciondbDatatable As New DataTable
    Dim DescripciondbDataRow As DataRow
    Dim SeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Dim SeccionesdbDataset As New DataSet
    Dim SeccionesdbDatatable As New DataTable
    Dim SeccionesdbDataRow As DataRow
    ''' <summary>
    ''' This runs the same query as the Secciones combo. CargaCodSecciones clears and refills this
    ''' separate table, which leaves the combo's bound table untouched while the section code is
    ''' resolved.
    ''' </summary>
    Dim SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Dim SelSeccionesdbDataset As New DataSet
    Dim SelSeccionesdbDatatable As New DataTable
    Dim SelSeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Holds the code of the section chosen in the Seccion combo, set by CargaCodSecciones. An
    ''' empty string means CargarGrilla adds no section filter.
    ''' </summary>
    Dim CodigoSeccion As String
    Dim ProveedoresdbAdapter As New OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
    Dim ProveedoresdbDataset As New DataSet
    Dim ProveedoresdbDatatable As New DataTable
    Dim ProveedoresdbDataRow As DataRow
    Dim cmd As New OleDbCommand
    ''' <summary>
    ''' Print state kept across PrintPage calls: linea_producto is the next grid row to print,
    ''' nroPagina the page number and copias the copy being printed. A print or preview must start
    ''' with these at their initial values, which Button6, Button8 and the end of PrintPage restore.
    ''' </summary>
    Dim linea_actual As Integer = 0
    Dim linea_producto As Integer = 0
    Dim pagina As Integer = 1
    Dim copias As Integer = 1
    Dim MC As Integer = My.MySettings.Default.MC
    Dim linea As Integer = 0, nroPagina As Integer = 1
    ''' <summary>
    ''' Total adds up the value of ticked rows across all pages of one copy, and SubTotal only
    ''' across the current page. PrintPage zeroes each one after printing it.
    ''' </summary>
    Dim TotalNeto As Decimal = 0 : Dim TotalIVA As Decimal = 0
    Dim PagoRows(), DocRows() As DataRow
    Dim Total, SubTotal As Decimal

    ''' <summary>
    ''' Form-level shortcuts: F12 closes, Escape clears the search box, F1 toggles CheckBox1 and F2
    ''' toggles CheckBox2. After each, the first cell is selected again and focus returns to Text1,
    ''' so typing resumes the search.
    ''' </summary>
    Private Sub PedidosProveedores_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim KeyAscii As Short = CShort(e.KeyCode)
        ' Rows(0) raises an error on an empty grid. Resume Next skips that statement and runs the
        ' rest of the handler.
        On Error Resume Next
        If KeyAscii = System.Windows.Forms.Keys.F12 Then
            Me.Close()
        End If

        If KeyAscii = Keys.Escape Then
            Me.Text1.Text = ""
            Me.DataGrid1.ClearSelection()
            Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            Me.DataGrid1.Focus()
            Me.DataGrid1.Rows(0).Cells(0).Selected = True
            Me.Text1.Focus()
        End If

        If KeyAscii = System.Windows.Forms.Keys.F1 Then
            ' Ticking CheckBox1 makes the next search put a leading "*" on the pattern, so the
            ' first word may match anywhere in the description instead of only at its start.
            If Me.CheckBox1.Checked = True Then
                Me.CheckBox1.Checked = False
            Else : Me.CheckBox1.Checked = True
            End If
            Me.Text1.Text = ""
            Me.DataGrid1.ClearSelection()
            Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            Me.DataGrid1.Focus()
            Me.DataGrid1.Rows(0).Cells(0).Selected = True
            Me.Text1.Focus()
        End If

        If KeyAscii = System.Windows.Forms.Keys.F2 Then
            ' CheckBox2 decides whether Text1_TextChanged tests CodBarras or Descripcion, and its
            ' CheckedChanged handler re-sorts the grid by that column.
            If Me.CheckBox2.Checked = True Then
                Me.CheckBox2.Checked = False
            Else : Me.CheckBox2.Checked = True
            End If
            Me.Text1.Text = ""
            Me.DataGrid1.ClearSelection()
            Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            Me.DataGrid1.Focus()
            Me.DataGrid1.Rows(0).Cells(0).Selected = True
            Me.Text1.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Binds each lookup combo, then loads every article into the grid with no filter. Setting Text
    ''' to "" after binding leaves each combo blank, so CargarGrilla adds no filter for it until the
    ''' user picks or types a value.
    ''' </summary>
    Private Sub PedidosProveedores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' FillSchema writes the key and column information into the dataset, while Fill loads the
        ' rows into the separate DataTable that the combo binds to.
        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
        RubrosdbAdapter.Fill(RubrosdbDatatable)

        Me.Rubro.DataSource = RubrosdbDatatable
        Me.Rubro.DisplayMember = "Rubro"
        Me.Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.Rubro.Text = ""

        MarcasdbAdapter.FillSchema(MarcasdbDataset, SchemaType.Source, "Marcas")
        MarcasdbAdapter.Fill(MarcasdbDatatable)

        Me.Marca.DataSource = MarcasdbDatatable
        Me.Marca.DisplayMember = "Marca"
        Me.Marca.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.Marca.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.Marca.Text = ""

        EnvasesdbAdapter.FillSchema(EnvasesdbDataset, SchemaType.Source, "Envases")
        EnvasesdbAdapter.Fill(EnvasesdbDatatable)

        Me.Envase.DataSource = EnvasesdbDatatable
        Me.Envase.DisplayMember = "Envase"
        Me.Envase.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.Envase.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.Envase.Text = ""

        DescripciondbAdapter.FillSchema(DescripciondbDataset, SchemaType.Source, "Descripcion")
        DescripciondbAdapter.Fill(DescripciondbDatatable)

        Me.Descripcion.DataSource = DescripciondbDatatable
        Me.Descripcion.DisplayMember = "Descripcion"
        Me.Descripcion.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.Descripcion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.Descripcion.Text = ""

        SeccionesdbAdapter.FillSchema(SeccionesdbDataset, SchemaType.Source, "Secciones")
        SeccionesdbAdapter.Fill(SeccionesdbDatatable)

        Me.Seccion.DataSource = SeccionesdbDatatable
        Me.Seccion.DisplayMember = "Seccion"
        Me.Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.Seccion.Text = ""

        ProveedoresdbAdapter.FillSchema(ProveedoresdbDataset, SchemaType.Source, "Proveedores")
        ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)

        dbDataTable.Clear()
        ' Builds one display string per article, for example "Bebidas - Marca1 - Agua - Botella -
        ' 1.5 L", from the four lookup tables. Because all four are inner joins, an article whose
        ' rubro, marca, envase or unidad code has no match is left out of the grid. This local
        ' adapter shadows the dbAdapter field for the rest of Load.
        Dim dbAdapter As New OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, Articulos.CodBarras, Stock, StockMinimo, StockPedido, FechaPedido, Costo from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection)
        dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
        dbAdapter.Fill(dbDataTable)

        Me.Text = "Pedidos a Proveedores"
        Me.JRBtnNet1.Texto = "Pedidos a Proveedores"

        ' The columns must exist before DataSource is set. AutoGenerateColumns is off, so only the
        ' declared columns whose DataPropertyName matches a query column are filled.
        CofigGrid()
        Me.DataGrid1.DataSource = dbDataTable

        ' When rows exist, RegistroActual keeps its current value (0 on first load), so the label
        ' reads "Registro: 1 de N".
        Totalregistros = dbDataTable.Rows.Count

        If Totalregistros = 0 Then
            RegistroActual = -1
        End If

        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
    End Sub
    ''' <summary>
    ''' Declares the eight grid columns in a fixed order: Descripcion, CodBarras, Stock,
    ''' StockMinimo, Costo, StockPedido, FechaPedido and the Pedido check box. Other handlers look
    ''' columns up by these names, but the check box is addressed by index 7, so inserting a column
    ''' before it shifts that index. Lavender marks the editable StockMinimo and StockPedido
    ''' columns.
    ''' </summary>
    Public Sub CofigGrid()
        Me.DataGrid1.Columns.Clear()
        Me.DataGrid1.AutoGenerateColumns = False
        Me.DataGrid1.AutoResizeColumns()
        Me.DataGrid1.AutoResizeRows()
        Me.DataGrid1.Font = New Font("Microsof Sans Serif", 12)
        Me.DataGrid1.Font = New Font(Me.DataGrid1.DefaultCellStyle.Font.Size, 12)
        Me.DataGrid1.Font = New Font(Me.DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)
        Me.DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.ScrollBars = ScrollBars.Both


        ' The column is added under one name and renamed on the next line. The search and print
        ' code look it up as "Descripcion".
        Me.DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")

        Me.DataGrid1.Columns.Item(0).Name = "Descripcion"
        Me.DataGrid1.Columns.Item(0).DataPropertyName = "Descripcion"
        Me.DataGrid1.Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Me.DataGrid1.Columns.Item(0).Visible = True
        Me.DataGrid1.Columns.Item(0).ReadOnly = True
        Me.DataGrid1.Columns.Item(0).AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill

        Me.DataGrid1.Columns.Add("CodBarras", "Código")

        Me.DataGrid1.Columns.Item("CodBarras").Name = "CodBarras"
        Me.DataGrid1.Columns.Item("CodBarras").DataPropertyName = "CodBarras"
        Me.DataGrid1.Columns.Item("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns.Item("CodBarras").Visible = True
        Me.DataGrid1.Columns.Item("CodBarras").Width = 120
        Me.DataGrid1.Columns.Item("CodBarras").ReadOnly = True

        Me.DataGrid1.Columns.Add("Stock", "Stock")

        Me.DataGrid1.Columns.Item("Stock").Name = "Stock"
        Me.DataGrid1.Columns.Item("Stock").DataPropertyName = "Stock"
        Me.DataGrid1.Columns.Item("Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns.Item("Stock").Width = 90

        Me.DataGrid1.Columns.Item("Stock").Visible = True
        Me.DataGrid1.Columns.Item("Stock").ReadOnly = False

        Me.DataGrid1.Columns.Add("StockMinimo", "Stock Mínimo")

        Me.DataGrid1.Columns.Item("StockMinimo").Name = "StockMinimo"
        Me.DataGrid1.Columns.Item("StockMinimo").DataPropertyName = "StockMinimo"
        Me.DataGrid1.Columns.Item("StockMinimo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns.Item("StockMinimo").Width = 90
        Me.DataGrid1.Columns.Item("StockMinimo").DefaultCellStyle.BackColor = Color.Lavender
        Me.DataGrid1.Columns.Item("StockMinimo").Visible = True
        Me.DataGrid1.Columns.Item("StockMinimo").ReadOnly = False

        ' The header appends whatever Divisa() returns, and the "C" format shows the cost as
        ' currency.
        Me.DataGrid1.Columns.Add("Costo", "Precio " & Divisa())

        Me.DataGrid1.Columns.Item("Costo").Name = "Costo"
        Me.DataGrid1.Columns.Item("Costo").DataPropertyName = "Costo"
        Me.DataGrid1.Columns.Item("Costo").DefaultCellStyle.Format = "C" & D
        Me.DataGrid1.Columns.Item("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns.Item("Costo").Width = 90
        Me.DataGrid1.Columns.Item("Costo").Visible = True
        Me.DataGrid1.Columns.Item("Costo").ReadOnly = True

        Me.DataGrid1.Columns.Add("StockPedido", "Stock Pedido")

        Me.DataGrid1.Columns.Item("StockPedido").Name = "StockPedido"
        Me.DataGrid1.Columns.Item("StockPedido").DataPropertyName = "StockPedido"
        Me.DataGrid1.Columns.Item("StockPedido").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns.Item("StockPedido").Visible = True
        Me.DataGrid1.Columns.Item("StockPedido").DefaultCellStyle.BackColor = Color.Lavender
        Me.DataGrid1.Columns.Item("StockPedido").Width = 90
        Me.DataGrid1.Columns.Item("StockPedido").ReadOnly = False

        Me.DataGrid1.Columns.Add("FechaPedido", "Fecha Pedido")

        Me.DataGrid1.Columns.Item("FechaPedido").Name = "FechaPedido"
        Me.DataGrid1.Columns.Item("FechaPedido").DataPropertyName = "FechaPedido"
        ' FechaPedido is read-only in the grid. GuardarCambios writes the save time into it when
        ' fp.Checked is true.
        Me.DataGrid1.Columns.Item("FechaPedido").DefaultCellStyle.Format = "dd/MM/yy"
        Me.DataGrid1.Columns.Item("FechaPedido").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns.Item("FechaPedido").Visible = True
        Me.DataGrid1.Columns.Item("FechaPedido").DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
        Me.DataGrid1.Columns.Item("FechaPedido").Width = 90
        Me.DataGrid1.Columns.Item("FechaPedido").ReadOnly = True

        ' Pedido has no DataPropertyName, so its ticks are not part of dbDataTable and exist only
        ' in the grid rows. An untouched cell holds Nothing, which GuardarCambios and the printing
        ' code both treat as not ticked.
        Dim chk As New DataGridViewCheckBoxColumn
        Me.DataGrid1.Columns.Add(chk)
        Me.DataGrid1.Columns.Item(7).Name = "Pedido"
        Me.DataGrid1.Columns.Item(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns.Item(7).ReadOnly = False
        Me.DataGrid1.Columns.Item(7).Width = 80
        Me.DataGrid1.Columns.Item(7).Visible = True
        Me.DataGrid1.Columns.Item(7).DefaultCellStyle.BackColor = Color.Beige


    End Sub
    ''' <summary>
    ''' Same F12 and Escape handling as the form-level handler, but here the first cell is selected
    ''' only when the grid has rows.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        Dim KeyAscii As Short = CShort(e.KeyCode)

        If KeyAscii = System.Windows.Forms.Keys.F12 Then
            Me.Close()
        End If

        If KeyAscii = Keys.Escape Then
            Me.Text1.Text = ""
            Me.DataGrid1.ClearSelection()
            Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            Me.DataGrid1.Focus()
            If Me.DataGrid1.RowCount > 0 Then Me.DataGrid1.Rows(0).Cells(0).Selected = True
            Me.Text1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to the grid with a red selection colour, so the user sees which row the
    ''' search landed on before editing it. With an empty box, the first row is selected first.
    ''' </summary>
    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        On Error Resume Next

        If KeyAscii = System.Windows.Forms.Keys.Enter Then
            If Me.Text1.Text = "" Then
                Me.DataGrid1.Rows(0).Cells(0).Selected = True
            End If
            Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
            Me.DataGrid1.Focus()
        End If

        ' Writes the key back unchanged. A key code of 0 is marked handled so it does not reach
        ' the text box.
        e.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Incremental search: each change turns the typed words into a Like pattern and selects the
    ''' first grid row, in display order, that matches. CargarGrilla also overwrites Cadena, so it
    ''' holds the pattern only until the next reload.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text1.TextChanged

        Cadena = ""
        Select Case Me.Text1.Text
            Case ""
                Exit Sub
            Case Else
                ' Splitting on space, comma, period, colon and tab leaves empty entries wherever
                ' separators are doubled, and the inner Select skips them.
                Dim Palabras() As String = Me.Text1.Text.Split(New [Char]() {" "c, ","c, "."c, ":"c, ControlChars.Tab})
                Dim palabra As String
                Dim j As Long
                Dim Primero As Boolean
                Primero = False
                ' Each word is followed by "*", and later words are joined by a space. For "coca
                ' 500" this gives "coca* 500*", which matches text starting with "coca" that later
                ' contains " 500". With CheckBox1 ticked, a leading "*" gives "*coca* 500*", so
                ' "coca" may appear anywhere. Both sides are upper-cased before Like, so case is
                ' ignored.
                For Each palabra In Palabras
                    Select Case palabra
                        Case ""
                        Case Else
                            If Primero Then
                                Cadena = Cadena & " "
                            Else
                                If Me.CheckBox1.Checked Then
                                    Cadena = "*" & Cadena
                                End If
                            End If
                            Cadena = Cadena & palabra & "*"
                            Primero = True
                    End Select
                Next palabra

                Try
                ' RegistroActual tracks the row being tested so the not-found check below fires
                ' only on the last row. A match exits the loop first, so a hit on the last row
                ' never shows the message.
                For j = 0 To Me.DataGrid1.RowCount - 1
                    Me.DataGrid1.ClearSelection()
                    RegistroActual = j
                    If Me.CheckBox2.Checked Then
                        If UCase(Me.DataGrid1.Rows(j).Cells("CodBarras").Value.ToString) Like UCase(Cadena) Then
                            Me.DataGrid1.Refresh()
                            Me.DataGrid1.Rows(j).Cells(0).Selected = True
                            Exit For
                        End If
                    Else
                        If UCase(Me.DataGrid1.Rows(j).Cells("Descripcion").Value.ToString) Like UCase(Cadena) Then
                            Me.DataGrid1.Refresh()
                            Me.DataGrid1.Rows(j).Cells(0).Selected = True
                            Exit For
                        End If
                    End If
                    ' Reaching the last row without a match shows a warning, returns to the first
                    ' row and removes the last typed character. That removal raises TextChanged
                    ' again, so the search reruns with the shorter text, and a box emptied this
                    ' way stops at the empty-text case.
                    If RegistroActual + 1 = Totalregistros Then
                        MsgBox("¡No se encontraron Registros!", MsgBoxStyle.Critical)
                        Me.DataGrid1.ClearSelection()
                        Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
                        Me.DataGrid1.Focus()
                        Me.DataGrid1.Rows(0).Cells(0).Selected = True
                        Me.Text1.Text = Me.Text1.Text.Remove(Me.Text1.Text.Length - 1)
                        Me.Text1.SelectionStart = Me.Text1.Text.Length
                        Me.Text1.Focus()
                    End If
                Next
                Catch ex As ArgumentException
                End Try

                If Totalregistros = 0 Then
                    RegistroActual = -1
                End If
                JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
        End Select

    End Sub
    Private Sub DataGrid1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

    End Sub
    ''' <summary>
    ''' Keeps the "Registro: x de N" label in step with the row the user moves to, whether by mouse,
    ''' keyboard or the search.
    ''' </summary>
    Private Sub DataGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter
        RegistroActual = Me.DataGrid1.CurrentRow.Index

        If Totalregistros = 0 Then
            RegistroActual = -1
        End If

        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
    End Sub
    Private Sub DataGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid1.KeyDown

    End Sub
    ''' <summary>
    ''' Opens the ItemSel picker with Sel set to 9, then sets Sel back to 0. Only when Salida comes
    ''' back true is NroItem copied into Proveedor, which CargarGrilla then uses as the CodProveedor
    ''' filter.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Sel = 9

        ItemSel.ShowDialog()
        ItemSel.Dispose()

        If Salida Then
            Me.Proveedor.Text = NroItem
        End If

        Sel = 0

    End Sub
    ''' <summary>
    ''' Clears every filter input and reloads, so the grid shows all articles again, as after Load.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Me.Rubro.Text = ""
        Me.Marca.Text = ""
        Me.Envase.Text = ""
        Me.Proveedor.Text = ""
        Me.Descripcion.Text = ""
        Me.ValorStock.Text = ""
        Me.Seccion.Text = ""
        Me.StockMinCheck.Checked = False
        CargarGrilla()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()
    End Sub
    ''' <summary>
    ''' Rebuilds the article query with a WHERE clause made from the filter inputs and reloads the
    ''' grid. The fixed "rubro &gt;= ''" term gives the clause a first condition, so each filter can
    ''' be appended starting with " and ".
    ''' </summary>
    Public Sub CargarGrilla()
        ' A failed query or fill shows the error and leaves the grid with whatever rows were
        ' loaded.
        On Error GoTo FalloGrilla
        ' Resolves the Seccion text to CodigoSeccion first. An unknown section name yields an
        ' empty code, so the grid is left unfiltered by section rather than emptied.
        CargaCodSecciones()

        ' An operator is pasted into the SQL text only if it is one of the Operador list items.
        ' Anything else drops the stock comparison entirely, together with its parameter below.
        Dim OperadorValido As Boolean = Me.Operador.Items.Contains(Me.Operador.Text)
        ' Section and supplier codes go in through Val, so they become numbers in the SQL; for
        ' example, Proveedor "12abc" becomes "CodProveedor = 12". The text filters use "?"
        ' placeholders, which the following lines fill.
        Cadena = "" & IIf(CodigoSeccion = "", "", " and CodSeccion = " & Val(CodigoSeccion) & "") & IIf(Me.Rubro.Text = "", "", " and Rubro = ?") & IIf(Me.Marca.Text = "", "", " and Marca = ?") & IIf(Me.Envase.Text = "", "", " and Envase = ?") & IIf(Me.Proveedor.Text = "", "", " and CodProveedor = " & Val(Me.Proveedor.Text) & "") & IIf(Me.Descripcion.Text = "", "", " and Descripcion = ?") & IIf(Me.ValorStock.Text = "" Or Not OperadorValido, "", " and Stock " & Me.Operador.Text & " ?") & IIf(Me.StockMinCheck.Checked = False, "", " and stock <= StockMinimo ")

        Dim cmdGrilla As New OleDb.OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, Articulos.CodBarras, Stock, StockMinimo, StockPedido, FechaPedido, Costo  from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) where rubro >= '' " & Cadena & " order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection)
        ' OleDb binds "?" placeholders by position, not by name. These AddWithValue calls must
        ' therefore follow the same order and the same conditions as the placeholders in Cadena:
        ' Rubro, Marca, Envase, Descripcion, then Stock.
        If Me.Rubro.Text <> "" Then cmdGrilla.Parameters.AddWithValue("@Rubro", Me.Rubro.Text)
        If Me.Marca.Text <> "" Then cmdGrilla.Parameters.AddWithValue("@Marca", Me.Marca.Text)
        If Me.Envase.Text <> "" Then cmdGrilla.Parameters.AddWithValue("@Envase", Me.Envase.Text)
        If Me.Descripcion.Text <> "" Then cmdGrilla.Parameters.AddWithValue("@Descripcion", Me.Descripcion.Text)
        If Me.ValorStock.Text <> "" And OperadorValido Then cmdGrilla.Parameters.AddWithValue("@Stock", Val(Me.ValorStock.Text))
        ' Clearing before Fill keeps the old rows from being merged with the new result. Fill
        ' opens and closes dbConnection itself when the connection is closed.
        dbDataTable.Clear()
        dbAdapter.SelectCommand = cmdGrilla
        dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
        dbAdapter.Fill(dbDataTable)

        DataGrid1.DataSource = dbDataTable

        Totalregistros = dbDataTable.Rows.Count

        If Totalregistros = 0 Then
            RegistroActual = -1
        End If

        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
        Exit Sub
FalloGrilla:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Resume Next
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim j As Long

        On Error Resume Next
        For j = 0 To dbDataTable.Rows.Count - 1
            RegistroActual = j
            Me.DataGrid1.Refresh()
            Me.DataGrid1.Rows(j).Cells(2).Selected = True

            Me.DataGrid1.Refresh()
            Me.DataGrid1.Rows(j).Cells(2).Selected = True


            If Totalregistros = 0 Then
                RegistroActual = -1
            End If

            JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
        Next
    End Sub
    Private Sub Proveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Proveedor.TextChanged

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        GuardarCambios()
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes edited values back to Articulos for every ticked row, matching rows by CodBarras.
    ''' StockMinimo is written when sm.Checked, StockPedido when sp.Checked and FechaPedido when
    ''' fp.Checked. The values are read from the grid cells, not from dbDataTable.
    ''' </summary>
    Public Sub GuardarCambios()
        Dim Hoy As Date
        Dim cmd_Upd_Stock As OleDbCommand
        Dim cmd_Upd_StockPedido As OleDbCommand
        Dim cmd_Upd_FechaPedido As OleDbCommand
        Dim i As Byte

        ' The time is captured once, so every row saved in this run gets the same date and time.
        Hoy = Now

        i = MsgBox("Se guardarán todos los cambios hechos en la Grilla en el Total de Registros Filtrados, ¿Continuar?", MsgBoxStyle.YesNo)
        ' MsgBox returns 7 (MsgBoxResult.No) when the user answers No, which cancels before any
        ' command is built.
        If i = 7 Then Exit Sub

        cmd_Upd_Stock = New OleDbCommand
        cmd_Upd_StockPedido = New OleDbCommand
        cmd_Upd_FechaPedido = New OleDbCommand

        cmd_Upd_Stock.CommandType = CommandType.Text
        cmd_Upd_StockPedido.CommandType = CommandType.Text
        cmd_Upd_FechaPedido.CommandType = CommandType.Text

        cmd_Upd_Stock.Connection = dbConnection
        cmd_Upd_StockPedido.Connection = dbConnection
        cmd_Upd_FechaPedido.Connection = dbConnection

        ' The connection is opened once for all the updates and closed in Finally, even when an
        ' update fails. There is no transaction: rows updated before a failure stay updated, and
        ' the remaining rows are skipped.
        dbConnection.Open()
        Try

        Dim m As Long
        For m = 0 To dbDataTable.Rows.Count - 1
            RegistroActual = m

            ' A ticked check-box cell holds True, which compares equal to TriState.True (-1)
            ' because VB converts True to -1. Unticked or never-touched cells do not compare
            ' equal, so those rows are left alone.
            If Me.DataGrid1.Rows(m).Cells("Pedido").Value = TriState.True Then
                If sm.Checked Then
                    ' Parameters are cleared and re-added for each row. Their order must match the
                    ' two "?" marks: the value first, then CodBarras.
                    cmd_Upd_Stock.CommandText = "UPDATE Articulos SET StockMinimo=? WHERE CodBarras = ?"
                    cmd_Upd_Stock.Parameters.Clear()

                    Dim CodSto As OleDbParameter = New OleDbParameter("@StockMinimo", OleDbType.[Single])
                    cmd_Upd_Stock.Parameters.Add(CodSto)
                    ' A DBNull in the cell makes CSng throw, which ends the whole save through the
                    ' Catch below.
                    CodSto.Value = CSng(Me.DataGrid1.Rows(m).Cells("StockMinimo").Value)

                    ' CodBarras is sent as a WChar of size 13, and the WHERE clause updates every
                    ' article sharing that code.
                    cmd_Upd_Stock.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Me.DataGrid1.Rows(m).Cells("CodBarras").Value

                    cmd_Upd_Stock.ExecuteNonQuery()
                End If
                If sp.Checked Then
                    cmd_Upd_StockPedido.CommandText = "UPDATE Articulos SET StockPedido=? WHERE CodBarras = ?"
                    cmd_Upd_StockPedido.Parameters.Clear()

                    Dim CodSto As OleDbParameter = New OleDbParameter("@StockPedido", OleDbType.Single)
                    cmd_Upd_StockPedido.Parameters.Add(CodSto)
                    CodSto.Value = CSng(Me.DataGrid1.Rows(m).Cells("StockPedido").Value)

                    cmd_Upd_StockPedido.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Me.DataGrid1.Rows(m).Cells("CodBarras").Value

                    cmd_Upd_StockPedido.ExecuteNonQuery()
                End If
                If fp.Checked Then
                    cmd_Upd_FechaPedido.CommandText = "UPDATE Articulos SET FechaPedido=? WHERE CodBarras = ?"
                    cmd_Upd_FechaPedido.Parameters.Clear()

                    Dim FechaPedido As OleDbParameter = New OleDbParameter("@FechaPedido", OleDbType.Date)
                    cmd_Upd_FechaPedido.Parameters.Add(FechaPedido)
                    FechaPedido.Value = Hoy
                    ' The grid cell is set as well, so the new date shows at once without a
                    ' reload.
                    Me.DataGrid1.Rows(m).Cells("FechaPedido").Value = Hoy

                    cmd_Upd_FechaPedido.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Me.DataGrid1.Rows(m).Cells("CodBarras").Value

                    cmd_Upd_FechaPedido.ExecuteNonQuery()
                End If
            End If
            If Totalregistros = 0 Then
                RegistroActual = -1
            End If

            JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
        Next

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dbConnection.Close()
        End Try

        ' Puts the selection and the counter back on the first row after the save.
        If Me.DataGrid1.RowCount > 0 Then Me.DataGrid1.Rows(0).Cells(1).Selected = True
        RegistroActual = 0
        If Totalregistros = 0 Then
            RegistroActual = -1
        End If

        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
    End Sub
    Private Sub JrBtnNet15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet15.Click
        MsgBox("- Para Cambiar el Stock Minimo o el Stock Pedido se procede de la siguiente forma: Después de aplicar los filtros necesarios para ajustar la selección a lo requerido, procedemos a cambiar en la grilla el Stock Pedido y dando 'Enter' confirmamos y pasamos al inmadiato inferiror en la columna. Para el Stock Minimo se procede de la misma forma. Para que los cambios realizados sean permanentes debemos presionar 'Guardar Cambios' y para imprimir el listado, 'Imprimir Pedido'", MsgBoxStyle.Question, "Ayuda de Pedidos a Proveedores")
    End Sub
    Private Sub JrBtnNet14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Sorting changes the display order, and Text1_TextChanged scans rows in display order. The
    ''' search therefore lands on the first match in code order or description order.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Text1.Text = ""
        Me.DataGrid1.ClearSelection()
        Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
        Me.DataGrid1.Focus()
        If Me.DataGrid1.RowCount > 0 Then Me.DataGrid1.Rows(0).Cells(0).Selected = True
        If Me.CheckBox2.Checked Then
            Me.DataGrid1.Sort(Me.DataGrid1.Columns("CodBarras"), System.ComponentModel.ListSortDirection.Ascending)
        Else
            Me.DataGrid1.Sort(Me.DataGrid1.Columns("Descripcion"), System.ComponentModel.ListSortDirection.Ascending)
        End If
        Me.Text1.Focus()
    End Sub
    ''' <summary>
    ''' Clears the search so the next keystroke builds its pattern with the new matching mode.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Text1.Text = ""
        Me.DataGrid1.ClearSelection()
        Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
        Me.DataGrid1.Focus()
        If Me.DataGrid1.RowCount > 0 Then Me.DataGrid1.Rows(0).Cells(0).Selected = True
        Me.Text1.Focus()
    End Sub
    ''' <summary>
    ''' Draws one page of the order sheet per call. The header block runs on every page, because
    ''' primerItem is set to 0 just before it and never changed. Rows resume at linea_producto, so
    ''' the page fields must be reset before printing or previewing starts.
    ''' </summary>
    Private Sub ImprimirArticulos_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirArticulos.PrintPage
        Dim fnt As New Font("arial", 10, FontStyle.Regular)

        Dim Tope, primerItem, ultimoItem As Integer

        '**************manejo de items*****************

        Dim NombreProveedor As String = ""
        ultimoItem = 0
        Dim Copia As Integer = 1

        Dim Columnas As Integer = 0
        Dim TamañoFuente As Integer = My.MySettings.Default.TamañoFuente.SizeInPoints
        Dim Renglones As Integer = 15

        ultimoItem = Me.DataGrid1.RowCount - 1

        ' With Apaisada, or with neither setting, Renglones is 50. With MediaHoja, when ultimoItem
        ' is at most 20 minus TamañoFuente, Copia becomes 2 and Renglones 15; for example, at 10
        ' points, grids whose last row index is 10 or less qualify.
        If My.MySettings.Default.Apaisada Then
            Columnas = 18
            Renglones = 50
        ElseIf My.MySettings.Default.MediaHoja Then
            If ultimoItem <= 20 - TamañoFuente Then
                Copia = 2
                Columnas = 9
                Renglones = 15
            Else
                Columnas = 30
                Renglones = 50
            End If
        Else
            Columnas = 30
            Renglones = 50
        End If
        Tope = e.MarginBounds.Top
        primerItem = 0

        Dim WidthCanvas As Integer = e.PageSettings.Bounds.Width - 15
        ' Page bounds are in hundredths of an inch. A Letter page of 850 by 1100 gives WidthCanvas
        ' 835 and, with Copia 1 and Renglones 50, HeightCanvas 1050. With Copia 2 the height is
        ' halved first: 550 minus 15 gives 535.
        Dim HeightCanvas As Integer = (e.PageSettings.Bounds.Height / Copia) - (Renglones)

        Dim myBrush As New SolidBrush(Color.Black)
        Dim fuenteNormal As New Font("arial", 10, FontStyle.Regular)
        Dim fuente7 As New Font("arial", 7, FontStyle.Regular)
        Dim fuente9b As New Font("arial", 9, FontStyle.Bold)
        Dim fuente10r As New Font("arial", 10, FontStyle.Regular)
        Dim fuente18 As New Font("Arial", 20, FontStyle.Bold)
        Dim FontAlturaNormal As Single = fuenteNormal.GetHeight(e.Graphics)
        Dim FontAlturaNegrita As Single = fuente9b.GetHeight(e.Graphics)
        MC = My.MySettings.Default.MC
        ' Horizontal centre of the usable width, 418 for the 835 example after Integer rounding.
        ' It is used to centre the logo.
        Dim PosicionMedioRenglon As Integer = WidthCanvas / 2

        Try
            If primerItem = 0 Then 'Imprimir encabezado
                Dim img As Image = Nothing
                ' An image logo is drawn only when SeleccionLogo is on and ImagenLogo.tmp exists
                ' in the application folder. When SeleccionLogo is off, the Logo text or the
                ' program name is drawn instead.
                If My.MySettings.Default.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    img = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(img) Then
                        e.Graphics.DrawImage(img, PosicionMedioRenglon - 150, 50, 300, 100)
                        If My.MySettings.Default.MarcadeAgua Then
                            Dim calidad As New System.Drawing.Imaging.ImageAttributes
                            ' A ColorMatrix for the watermark: row 3 scales alpha by 0.5 and row 4
                            ' adds 0.5 to red, green and blue. A black pixel (0,0,0) therefore
                            ' prints as mid grey (0.5,0.5,0.5) at half opacity, and light pixels
                            ' are pushed to white.
                            Dim Matriz(4)() As Single

                            Dim Matriz0() As Single = {1, 0, 0, 0, 0}
                            Matriz(0) = Matriz0

                            Dim Matriz1() As Single = {0, 1, 0, 0, 0}
                            Matriz(1) = Matriz1

                            Dim Matriz2() As Single = {0, 0, 1, 0, 0}
                            Matriz(2) = Matriz2

                            Dim Matriz3() As Single = {0, 0, 0, 0.5, 0}
                            Matriz(3) = Matriz3

                            Dim Matriz4() As Single = {0.5, 0.5, 0.5, 0, 0}
                            Matriz(4) = Matriz4

                            Dim msdt As New System.Drawing.Imaging.ColorMatrix(Matriz)
                            calidad.SetColorMatrix(msdt, System.Drawing.Imaging.ColorMatrixFlag.[Default], System.Drawing.Imaging.ColorAdjustType.[Default])

                            Dim Ancho As Integer = img.Width
                            Dim Alto As Integer = img.Height

                            Dim TopeCanvas As Integer = e.PageBounds.Height / 6
                            ' The watermark copy is stretched over most of the page body. It
                            ' starts 150 units below a sixth of the page height and stops short of
                            ' the lower bands.
                            e.Graphics.DrawImage(img, New Rectangle(40, TopeCanvas + 150, WidthCanvas - 75, HeightCanvas - TopeCanvas - 250), 0, 0, Ancho, Alto, GraphicsUnit.Pixel, calidad)
                        End If
                    End If
                    If Not IsNothing(img) Then img.Dispose()
                ElseIf My.MySettings.Default.SeleccionLogo = False Then
                    If My.MySettings.Default.Logo <> "" And Not (IsNothing(My.MySettings.Default.FuenteLogo)) Then
                        Dim fuente As New SolidBrush(My.MySettings.Default.ColorLogoFore)
                        ' Centring is approximated as half the character count times the point
                        ' size; for example, a 10-character name at 10 points starts 50 units left
                        ' of centre.
                        e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, fuente, PosicionMedioRenglon - (My.MySettings.Default.Logo.Length / 2 * My.MySettings.Default.FuenteLogo.SizeInPoints), 80)
                    Else
                        e.Graphics.DrawString(NOMBREPrograma, fnt, myBrush, PosicionMedioRenglon - (NOMBREPrograma.Length / 2 * fnt.SizeInPoints), 100) : Tope = Tope + FontAlturaNormal
                    End If
                End If
                Dim linea1 As String = "Pedidos a Proveedores"
                ' Estimates the title width as 21 characters × 20 × 3/8 = 157.5, so on an 835-wide
                ' canvas the title starts at 417.5 − 157.5 = 260.
                Dim anchoTitulo As Single = linea1.Length * fuente18.Size * 3 / 8
                e.Graphics.DrawString(linea1, fuente18, Brushes.Black, (WidthCanvas / 2) - anchoTitulo, 250)

                Dim RazonSocial As String = ""
                Dim Direccion As String = ""
                Dim Localidad As String = ""
                Dim Provincia As String = ""
                Dim CodPostal As String = ""
                Dim Telefono As String = ""
                Dim CondIVA As String = ""
                Dim NroDeCUIT As String = ""
                Dim NroIngresosBrutos As String = ""
                Dim Email As String = ""
                Dim Sucursal As String = ""
                Dim DigitosInicioCodLocal As String = ""
                Dim Descripcion As String = ""
                Dim CodImp As String = ""

                ' Fills the store details ByRef. The variables keep their initial values when no
                ' ConfigComercio row is found.
                BuscarConfiguracionComercio(RazonSocial, Direccion, Localidad, Provincia, CodPostal, Telefono, CondIVA, NroDeCUIT, NroIngresosBrutos, Email, Sucursal, DigitosInicioCodLocal, Descripcion, CodImp)

                ' The right-hand header column starts 260 units from the right edge. The store's
                ' own details then restart at the top in the left column at x 35.
                Tope = 40
                PosicionMedioRenglon = WidthCanvas - 260
                e.Graphics.DrawString("Pedido de Artículos N°:" & My.MySettings.Default.NCF & "-" & NroCompra.ToString, fnt, myBrush, CSng(PosicionMedioRenglon), Tope)
                Tope = Tope + FontAlturaNegrita
                e.Graphics.DrawString("Caja Nº " & NroCaja.ToString & " Nro. Empleado: " & NroCodVendedor.ToString, fuente10r, myBrush, CSng(PosicionMedioRenglon), Tope)
                Tope = Tope + FontAlturaNegrita

                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), fuente10r, myBrush, CSng(PosicionMedioRenglon), Tope)
                Tope = Tope + FontAlturaNegrita
                e.Graphics.DrawString("Nro CUIT:" & NroDeCUIT, fuente9b, Brushes.Black, CSng(PosicionMedioRenglon), Tope)
                Tope = Tope + FontAlturaNegrita
                e.Graphics.DrawString("Ing. Brutos:" & NroIngresosBrutos, fuente9b, Brushes.Black, CSng(PosicionMedioRenglon), Tope)
                Tope = Tope + FontAlturaNegrita
                e.Graphics.DrawString("Cond. IVA:" & CondIVA & " " & Descripcion, fuente9b, Brushes.Black, CSng(PosicionMedioRenglon), Tope)
                Tope = Tope + FontAlturaNegrita
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, fuente9b, Brushes.Black, CSng(PosicionMedioRenglon), Tope)

                Tope = 40
                Tope = Tope + 20
                e.Graphics.DrawString(RazonSocial, fuente9b, Brushes.Black, 35, CSng(Tope))
                Tope = Tope + FontAlturaNegrita
                e.Graphics.DrawString(Direccion, fuente9b, Brushes.Black, 35, CSng(Tope))
                Tope = Tope + FontAlturaNegrita
                e.Graphics.DrawString("(" & CodPostal & ") " & Localidad & " " & Provincia, fuente9b, Brushes.Black, 35, CSng(Tope))
                Tope = Tope + FontAlturaNegrita
                e.Graphics.DrawString("Tél: " & Telefono, fuente9b, Brushes.Black, 35, CSng(Tope))
                Tope = Tope + FontAlturaNegrita
                e.Graphics.DrawString("Email: " & Email, fuente9b, Brushes.Black, 35, CSng(Tope))

                ' The boxes and shaded bands are drawn only when MatrizPuntosInforme is off. The
                ' bands sit behind the column titles and behind the totals near the bottom.
                If My.MySettings.Default.MatrizPuntosInforme = False Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, WidthCanvas - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, WidthCanvas - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, WidthCanvas - 40, 60)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, WidthCanvas - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, WidthCanvas - 40, 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, HeightCanvas - 70, WidthCanvas - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, HeightCanvas - 70, WidthCanvas - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, HeightCanvas - 50, WidthCanvas - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, HeightCanvas - 30, WidthCanvas - 40, 20)
                End If
                Dim NCliente, RSCliente, CodIVACliente, CodigoProveedor, ObservacionesProveedor, DirProveedor, CUITProveedor, CondIVAProveedor, FAltaProveedor, DescripcionProveedor As String
                Dim Saldo, Observaciones As String

                NCliente = "" : RSCliente = "" : CodIVACliente = "" : Saldo = "" : Observaciones = "" : CodigoProveedor = "" : ObservacionesProveedor = "" : DescripcionProveedor = "" : DirProveedor = "" : CUITProveedor = "" : CondIVAProveedor = "" : FAltaProveedor = ""
                ' Supplier details print only when Proveedor is a positive number. BuscarProveedor
                ' overwrites Localidad, Provincia, Telefono, Email and CodImp, but the store lines
                ' using them have already been drawn.
                If (Val(Proveedor.Text) > 0) Then
                    BuscarProveedor(Val(Proveedor.Text), NombreProveedor, DirProveedor, Localidad, Provincia, Telefono, CondIVAProveedor, CUITProveedor, Email, Saldo, FAltaProveedor, Observaciones, DescripcionProveedor, CodImp)
                    Tope = 175
                    e.Graphics.DrawString("Proveedor: " & Me.Proveedor.Text & " " & NombreProveedor, fuente10r, myBrush, CSng(35), CSng(Tope)) : Tope = Tope + FontAlturaNegrita
                    e.Graphics.DrawString(My.MySettings.Default.IT & ": " & CUITProveedor & "  Cond. " & My.MySettings.Default.IVA & ": " & DescripcionProveedor, fuente10r, myBrush, CSng(35), CSng(Tope)) : Tope = Tope + FontAlturaNegrita
                    e.Graphics.DrawString("Domicilio: " & DirProveedor & "  Localidad: " & Localidad & " Provincia: " & Provincia, fuente10r, myBrush, CSng(35), CSng(Tope)) : Tope = Tope + FontAlturaNegrita : Tope = Tope + FontAlturaNegrita : Tope = Tope + FontAlturaNegrita
                End If
                e.HasMorePages = False
                Tope = 175 + (5 * FontAlturaNegrita)
                e.Graphics.DrawString("ventas-software.example", fuente7, myBrush, WidthCanvas - 150, HeightCanvas - 10)

                ' The column titles use fixed x positions that the row loop reuses, except that
                ' Stock Pedido values print at 610.
                Tope = 295
                e.Graphics.DrawString("Descripción", fnt, Brushes.Black, 35, Tope)
                e.Graphics.DrawString("código", fnt, Brushes.Black, 490, Tope)
                e.Graphics.DrawString("Stock Pedido", fnt, Brushes.Black, 560, Tope)
                e.Graphics.DrawString("Costo", fnt, Brushes.Black, 650, Tope)
                e.Graphics.DrawString("Valorización", fnt, Brushes.Black, 740, Tope)
                Tope = Tope + FontAlturaNormal
                Tope = Tope + FontAlturaNormal
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Dim i As Long

        Try
            ' i is reset to linea_producto on every pass, so each page continues from the first
            ' row not yet printed. linea_producto advances by one for every grid row, ticked or
            ' not, and only ticked rows are drawn.
            For i = 0 To Me.DataGrid1.RowCount - 1
                i = linea_producto
                ' A Nothing cell converts to False, so untouched rows are skipped.
                If (Me.DataGrid1.Rows(i).Cells("Pedido").Value) Then
                    If My.MySettings.Default.MatrizPuntosInforme = False Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, Tope, WidthCanvas - 40, FontAlturaNormal)
                    End If
                    ' Descriptions are cut to 56 characters and codes to 15 so they stay inside
                    ' their columns.
                    e.Graphics.DrawString(Mid(Me.DataGrid1.Rows(i).Cells("Descripcion").Value.ToString, 1, 56), fnt, Brushes.Black, 35, Tope)
                    e.Graphics.DrawString(Mid(Me.DataGrid1.Rows(i).Cells("codbarras").Value.ToString, 1, 15), fnt, Brushes.Black, 490, Tope)
                    e.Graphics.DrawString(Format(Me.DataGrid1.Rows(i).Cells("StockPedido").Value, "0.#"), fnt, Brushes.Black, 610, Tope)
                    e.Graphics.DrawString(Format(Me.DataGrid1.Rows(i).Cells("Costo").Value, "C" & D), fnt, Brushes.Black, 650, Tope)
                    ' The valuation is StockPedido × Costo; for example, 12 units at 3.50 gives
                    ' 42.00, which is added to both the page SubTotal and the running Total.
                    Dim y2 As Decimal = (Me.DataGrid1.Rows(i).Cells("StockPedido").Value * Me.DataGrid1.Rows(i).Cells("Costo").Value)
                    e.Graphics.DrawString(Format(y2, "C" & D), fnt, Brushes.Black, 740, Tope)
                    Tope = Tope + FontAlturaNormal
                    SubTotal = SubTotal + y2
                    Total = Total + y2
                End If
                linea_producto = linea_producto + 1

                ' A page ends once Tope reaches 90 units above HeightCanvas while rows remain. The
                ' page number is increased before the "Sigue en Pagina" note so that the note
                ' names the next page, and HasMorePages asks for another call.
                If Tope >= (HeightCanvas - 90) And linea_producto < Me.DataGrid1.RowCount Then
                    nroPagina = nroPagina + 1
                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina & "...", fnt, myBrush, WidthCanvas - 160, HeightCanvas - 27)
                    e.Graphics.DrawString("Total: " & Format(Total, "C" & D), fnt, Brushes.Black, WidthCanvas - 150, HeightCanvas - 47)

                    Tope = 0
                    e.HasMorePages = True
                    Exit For
                End If
                ' After the last row, the grand total is drawn and Total and nroPagina are reset.
                If (linea_producto > Me.DataGrid1.RowCount - 1) Then
                    e.HasMorePages = False
                    linea_actual = 0
                    e.Graphics.DrawString("Total: " & Format(Total, "C" & D), fnt, Brushes.Black, WidthCanvas - 150, HeightCanvas - 47)
                    Total = 0 : nroPagina = 1
                    Exit For
                End If
            Next
            ' Each page prints its own SubTotal, then zeroes it for the next page.
            e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & D), fnt, Brushes.Black, WidthCanvas - 180, HeightCanvas - 70) : SubTotal = 0
            ' Copies are produced by printing the whole list again. When the rows are done and
            ' copias is below the requested Copies, the counters restart at row 0 with copias plus
            ' one, which the header shows as "Copia Nro". After the last copy, everything returns
            ' to its starting values, ready for the next job.
            If linea_producto >= Me.DataGrid1.RowCount And copias < ImprimirArticulos.PrinterSettings.Copies Then 'Evalua Copias
                copias = copias + 1
                nroPagina = 1
                linea_actual = 0
                linea_producto = 0
                Total = 0 : SubTotal = 0
                e.HasMorePages = True
            ElseIf linea_producto >= Me.DataGrid1.RowCount Then 'Evalua Fin documento
                e.HasMorePages = False
                nroPagina = 1
                linea_actual = 0
                linea_producto = 0
                Total = 0 : SubTotal = 0
                copias = 1
            End If

        Catch ex As Exception
            ' An error on a page shows a message and clears the totals. The page counters stay
            ' where they stopped.
            MsgBox(ex.Message)
            Total = 0 : SubTotal = 0
        End Try
    End Sub
    ''' <summary>
    ''' Looks up a supplier by Codigo in the full Proveedores table and returns its fields through
    ''' the ByRef parameters, then resolves its CondIVA code in IVAVendedor to Descripcion and
    ''' CodImp. For a code that is not found, the outputs stay as the caller passed them.
    ''' </summary>
    Public Sub BuscarProveedor(ByVal Codigo As Integer, ByRef NOMBREprograma As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef Email As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)

        Dim dbAdapter As New OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
        Dim r As DataRow

        Dim dt As New DataTable
        Dim PrimaryKeys(1) As DataColumn
        Try
            dt.Clear()

            dbAdapter.Fill(dt)

            ' Making Codigo the primary key is what lets Rows.Find look the supplier up by that
            ' value.
            PrimaryKeys(0) = dt.Columns("Codigo")
            dt.PrimaryKey = PrimaryKeys

            With dt.Rows
                r = .Find(Codigo)
            End With

            If Not r Is Nothing Then
                NOMBREprograma = r.Item("Denominacion") + " " + r.Item("nombreContacto")
                ' Each assignment converts the column to String, so a DBNull column throws. The
                ' Catch then shows both messages, and outputs not yet assigned keep the caller's
                ' values.
                Domicilio = r.Item("Domicilio")
                Localidad = r.Item("Localidad")
                Provincia = r.Item("Provincia")
                Telefono = r.Item("Telefono")
                CondicionIVA = r.Item("CondIVA")
                NroCUIT = r.Item("NroDeCUIT")
                Saldo = r.Item("Saldo").ToString
                FechaSaldo = r.Item("FechaSaldo").ToString
                Email = r.Item("Email")
                Observaciones = r.Item("Observaciones")
                Dim dbAdapterIVA As New OleDbDataAdapter("Select * from IVAVendedor order by codigo", dbConnection)
                Dim dtIVA As New DataTable
                Dim PrimaryKeysIVA(1) As DataColumn
                Dim DatosItemIVA As DataRow

                dtIVA.Clear()
                dbAdapterIVA.Fill(dtIVA)

                PrimaryKeysIVA(0) = dtIVA.Columns("Codigo")
                dtIVA.PrimaryKey = PrimaryKeysIVA

                With dtIVA.Rows
                    ' CondicionIVA, just read from the supplier, is the key into IVAVendedor. When
                    ' no row matches, Descripcion and CodImp are left unchanged.
                    DatosItemIVA = .Find(CondicionIVA)
                End With

                If Not IsNothing(DatosItemIVA) Then
                    With DatosItemIVA
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos Proveedores")
        End Try
    End Sub
    ''' <summary>
    ''' Reads the store's own record, the ConfigComercio row whose RazonSocial equals
    ''' NOMBRERegistro, and returns its fields ByRef; if several rows match, only the first is used.
    ''' Its CondIVA is then resolved through IVAVendedor in the same way as in BuscarProveedor.
    ''' </summary>
    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim dt As New DataTable
        Try
            Dim dbAdapter As New OleDbDataAdapter("Select * from ConfigComercio Where RazonSocial=? order by RazonSocial", dbConnection)

            dbAdapter.SelectCommand.Parameters.Add("@RazonSocial", OleDb.OleDbType.WChar, 255).Value = NOMBRERegistro

            dt.Clear()
            dbAdapter.Fill(dt)
            If dt.Rows.Count > 0 Then
                Razonsocial = dt.Rows(0).Item("RazonSocial")
                Direccion = dt.Rows(0).Item("Direccion")
                Localidad = dt.Rows(0).Item("Localidad")
                Provincia = dt.Rows(0).Item("Provincia")
                CodPostal = dt.Rows(0).Item("CodPostal")
                Telefono = dt.Rows(0).Item("Telefono")
                CondIVA = dt.Rows(0).Item("CondIVA")
                NroDeCUIT = dt.Rows(0).Item("NroDeCUIT")
                NroIngresosBrutos = dt.Rows(0).Item("NroIngresosBrutos")
                Email = dt.Rows(0).Item("Email")
                Sucursal = dt.Rows(0).Item("Sucursal")
                DigitosInicioCodLocal = dt.Rows(0).Item("DigitosInicioCodLocal").ToString

                Dim dbAdapterIVA As New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)
                Dim dtIVA As New DataTable
                Dim PrimaryKeysIVA(1) As DataColumn
                Dim DatosItemIVA As DataRow

                dtIVA.Clear()
                dbAdapterIVA.Fill(dtIVA)

                PrimaryKeysIVA(0) = dtIVA.Columns("Codigo")
                dtIVA.PrimaryKey = PrimaryKeysIVA

                With dtIVA.Rows
                    DatosItemIVA = .Find(CondIVA)
                End With

                If Not IsNothing(DatosItemIVA) Then
                    With DatosItemIVA
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos de Comercio")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the print dialog, then prints. The counters are reset and CadenaProveedor refreshed
    ''' before Print, since PrintPage continues from whatever linea_producto holds.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirArticulos
        PrintDialog1.PrinterSettings = ImprimirArticulos.PrinterSettings
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If (result = DialogResult.OK) Then
            linea_actual = 0
            linea_producto = 0
            ' The dialog's PrinterSettings, assigned next, replace these, so the printer chosen in
            ' the dialog is the one used.
            ImprimirArticulos.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
            ImprimirArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            CargaProveedores()
            ImprimirArticulos.Print()
        End If
    End Sub
    Private Sub SumaResta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Valor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Builds CadenaProveedor from columns 1 and 6 of the supplier row whose Codigo matches
    ''' Proveedor, or sets it to "Varios" when no supplier is given. When the code is not found,
    ''' CadenaProveedor keeps its earlier value.
    ''' </summary>
    Public Sub CargaProveedores()
        ' This string comparison is true for any non-empty text.
        If Me.Proveedor.Text > "" Then
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            Dim pkColumns(1) As DataColumn
            pkColumns(0) = ProveedoresdbDatatable.Columns("Codigo")
            ProveedoresdbDatatable.PrimaryKey = pkColumns
            With ProveedoresdbDatatable.Rows
                ProveedoresdbDataRow = .Find(Me.Proveedor.Text)
            End With

            If Not IsNothing(ProveedoresdbDataRow) Then
                With ProveedoresdbDataRow
                    Me.CadenaProveedor = .Item(1).ToString & " - " & "Tel.: " & .Item(6).ToString
                End With
            End If
        Else
            Me.CadenaProveedor = "Varios"
        End If
    End Sub
    ''' <summary>
    ''' Resolves the Seccion combo text to its Codigo with a case-insensitive scan of Secciones.
    ''' CodigoSeccion ends empty when the text is empty or matches no section.
    ''' </summary>
    Public Sub CargaCodSecciones()
        Dim Columna As Long

        On Error GoTo QueboTodo

        If Me.Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If

        ' The table is refilled on every call, so sections added since the form loaded are found.
        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)

        For Columna = 0 To SelSeccionesdbDatatable.Rows.Count - 1
            With SelSeccionesdbDatatable.Rows
                If UCase(SelSeccionesdbDatatable.Rows(Columna)("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(Columna)("Codigo").ToString
                    Exit For
                Else
                    CodigoSeccion = ""
                End If
            End With
        Next

        Exit Sub
QueboTodo:
        ' On an error the message is shown and CodigoSeccion keeps its last assigned value, which
        ' CargarGrilla then uses.
        MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' The preview runs the same PrintPage handler, so the same counters are reset first.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            ImprimirArticulos.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
            PrintPreviewDialog1.Document = ImprimirArticulos
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Ticks Pedido on every grid row, which puts every listed article into the save and the
    ''' printout.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim b As Long
        For b = 0 To Me.DataGrid1.RowCount - 1
            Me.DataGrid1.Rows(b).Cells("Pedido").Value = True
        Next
    End Sub
    ''' <summary>
    ''' Clears the Pedido tick on every grid row, so neither a save nor a printout will include any
    ''' article until rows are ticked again.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim b As Long
        For b = 0 To Me.DataGrid1.RowCount - 1
            Me.DataGrid1.Rows(b).Cells("Pedido").Value = False
        Next
    End Sub
    Private Sub ExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcel.Click
        GenerarExcel(Me.DataGrid1)
    End Sub
End Class
