' Lists product combos in DataGrid1 and lets the user search, save and delete them. Each combo
' pairs product A with an add-on product B, with quantities, prices, validity dates and a final
' price. On Load the lookup boxes are filled from their tables, Carga runs the joined query into
' dbDataTable, and ConfigGrid rebuilds the grid columns bound to that query's aliases. Typing in
' Text1 builds a Like pattern that selects the first matching row. Clicking a row copies its total
' and dates into the edit controls, which GenerarCombos writes back by product A's code, while
' BorrarCombos deletes the ticked rows. The print handlers keep their page position in shared
' fields across PrintPage calls, so every print or preview entry point resets those fields first.
Imports System.Drawing.Printing


Public Class VisorCombos

    ''' <summary>
    ''' Used only by CargarGrilla2, which gives it a parameterized select command before each Fill.
    ''' </summary>
    Private ReadOnly dbAdapter As New OleDb.OleDbDataAdapter
    Private ReadOnly dbDataSet As New DataSet
    ''' <summary>
    ''' Holds the grid's rows for the whole form. Carga and CargarGrilla2 clear and refill this same
    ''' instance, and ConfigGrid rebinds DataGrid1 to it, so the grid always shows this table.
    ''' </summary>
    Private ReadOnly dbDataTable As New DataTable
    ''' <summary>
    ''' Row count of dbDataTable after the last load. The search loop in Text1_TextChanged compares
    ''' against it to tell that the last row was reached without a match.
    ''' </summary>
    Private Totalregistros As Long
    ''' <summary>
    ''' Zero-based index of the row shown in the "Registro: n de total" label, which displays it
    ''' plus one. It is forced to -1 on an empty table so the label reads 0 de 0.
    ''' </summary>
    Private RegistroActual As Long
    Private ReadOnly vali As New Validar

    ''' <summary>
    ''' Built at construction on the shared connection. DataAdapter.Fill opens a closed connection
    ''' and closes it again, so Load needs no explicit Open.
    ''' </summary>
    Private ReadOnly RubrosdbAdapter As New OleDb.OleDbDataAdapter("Select * from Rubros order by rubro", InicioCarga.dbConnection)
    Private ReadOnly RubrosdbDataset As New DataSet
    Private ReadOnly RubrosdbDatatable As New DataTable
    Private ReadOnly RubrosdbDataRow As DataRow

    Private ReadOnly MarcasdbAdapter As New OleDb.OleDbDataAdapter("Select * from Marcas order by Marca", InicioCarga.dbConnection)
    Private ReadOnly MarcasdbDataset As New DataSet
    Private ReadOnly MarcasdbDatatable As New DataTable
    Private ReadOnly MarcasdbDataRow As DataRow

    Private ReadOnly EnvasesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Envases order by Envase", InicioCarga.dbConnection)
    Private ReadOnly EnvasesdbDataset As New DataSet
    Private ReadOnly EnvasesdbDatatable As New DataTable
    Private ReadOnly EnvasesdbDataRow As DataRow

    ''' <summary>
    ''' DISTINCT lists each article description once in the Descripcion box, even when several
    ''' articles share it.
    ''' </summary>
    Private ReadOnly DescripciondbAdapter As New OleDb.OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", InicioCarga.dbConnection)
    Private ReadOnly DescripciondbDataset As New DataSet
    Private ReadOnly DescripciondbDatatable As New DataTable
    Private ReadOnly DescripciondbDataRow As DataRow

    Private ReadOnly SeccionesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Private ReadOnly SeccionesdbDataset As New DataSet
    Private ReadOnly SeccionesdbDatatable As New DataTable
    Private ReadOnly SeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Same query as SeccionesdbAdapter but kept separate. CargaCodSecciones can then clear and
    ''' refill its own table on every lookup without touching the table bound to the Seccion box.
    ''' </summary>
    Private ReadOnly SelSeccionesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Private ReadOnly SelSeccionesdbDataset As New DataSet
    Private ReadOnly SelSeccionesdbDatatable As New DataTable
    Private ReadOnly SelSeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Codigo of the section whose name matches Seccion.Text, or an empty string. Set by
    ''' CargaCodSecciones and read by CargarGrilla2.
    ''' </summary>
    Private CodigoSeccion As String

    ''' <summary>
    ''' Shared by GenerarCombos and BorrarCombos. Both replace it with a new command before each
    ''' statement, so parameters from one statement never carry into the next.
    ''' </summary>
    Private cmd As New OleDb.OleDbCommand
    ''' <summary>
    ''' Print state kept across PrintPage calls: the current text line and the line where the
    ''' current band or list row starts. Every print or preview entry point sets these to 0 before
    ''' starting.
    ''' </summary>
    Private linea_actual As Integer = 0
    Private linea_producto As Integer = 0
    Private pagina As Integer = 1
    ''' <summary>
    ''' In the label print, i is the next grid row to examine and j is the label column within a
    ''' band. The column's x position is 50 + j*250, giving 50, 300 and 550.
    ''' </summary>
    Private i As Integer = 0 'Para Hojas multiples
    Private j As Integer = 0 'Para Hojas multiples
    ''' <summary>
    ''' Counts labels printed on the current page. Button7_Click also sets it to 9 while its dialog
    ''' is open and back to 0 afterwards.
    ''' </summary>
    Private sel As Integer = 0 'Para Hojas multiples
    ''' <summary>
    ''' Number of the copy being printed by ImprimirListas_PrintPage, which restarts the list until
    ''' it reaches PrinterSettings.Copies.
    ''' </summary>
    Private Copias As Integer = 1
    Private ReadOnly Precio1, Precio2, Cantidad1, Cantidad2 As Decimal

    Private Sub VisorCombos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim KeyCode As Short = CShort(e.KeyCode)

        ' Lets the reset steps below continue past Rows(0) when the grid has no rows, instead of
        ' raising.
        On Error Resume Next

        If KeyCode = 123 Then 'F12=Salir
            Me.Close()
        End If

        If KeyCode = 27 Then 'escape
            Text1.Text = "" 'Limpia el TextBox
            DataGrid1.ClearSelection()
            ' Restoring the Highlight colour undoes the red selection set when Enter in Text1
            ' hands focus to the grid.
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            ' The grid is focused, its first row selected, and focus returned to Text1, so the
            ' user can keep typing with the first row marked.
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True 'Posiciona en la primer fila
            Text1.Focus()
        End If

        If KeyCode = 112 Then  'F1=Alternar búsqueda global
            ' Flipping the box also raises CheckBox1_CheckedChanged, which performs the same reset
            ' of Text1 and the grid.
            If CheckBox1.Checked = True Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
            Text1.Text = "" 'Limpia el TextBox
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True 'Posiciona en la primer fila
            Text1.Focus()
        End If

        If KeyCode = 113 Then 'F2=Alternar búsqueda por código
            ' Flipping the box also raises CheckBox2_CheckedChanged, which re-sorts the grid by
            ' code or by description.
            If CheckBox2.Checked = True Then
                CheckBox2.Checked = False
            Else
                CheckBox2.Checked = True
            End If
            Text1.Text = "" 'Limpia el TextBox
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True 'Posiciona en la primer fila
            Text1.Focus()
        End If

    End Sub
    Private Sub VisorCombos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only DiaHasta gets a default here: seven days after the current date and time.
        DiaHasta.Value = DateAdd(DateInterval.Day, 7, Now)
        ' FillSchema writes the source schema into the dataset, while Fill creates the bound
        ' table's columns from the query result. Each lookup box then shows its name column with
        ' type-ahead over its own list.
        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        Rubro.DataSource = RubrosdbDatatable
        Rubro.DisplayMember = "Rubro"
        Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Clearing Text after binding leaves the box blank instead of showing the first row, and
        ' CargarGrilla2 reads a blank box as no filter on that field.
        Rubro.Text = ""

        MarcasdbAdapter.FillSchema(MarcasdbDataset, SchemaType.Source, "Marcas")
        MarcasdbAdapter.Fill(MarcasdbDatatable)
        Marca.DataSource = MarcasdbDatatable
        Marca.DisplayMember = "Marca"
        Marca.AutoCompleteSource = AutoCompleteSource.ListItems
        Marca.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Marca.Text = ""


        EnvasesdbAdapter.FillSchema(EnvasesdbDataset, SchemaType.Source, "Envases")
        EnvasesdbAdapter.Fill(EnvasesdbDatatable)
        Envase.DataSource = EnvasesdbDatatable
        Envase.DisplayMember = "Envase"
        Envase.AutoCompleteSource = AutoCompleteSource.ListItems
        Envase.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Envase.Text = ""

        DescripciondbAdapter.FillSchema(DescripciondbDataset, SchemaType.Source, "Descripcion")
        DescripciondbAdapter.Fill(DescripciondbDatatable)
        Descripcion.DataSource = DescripciondbDatatable
        Descripcion.DisplayMember = "Descripcion"
        Descripcion.AutoCompleteSource = AutoCompleteSource.ListItems
        Descripcion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Descripcion.Text = ""

        SeccionesdbAdapter.FillSchema(SeccionesdbDataset, SchemaType.Source, "Secciones")
        SeccionesdbAdapter.Fill(SeccionesdbDatatable)
        Seccion.DataSource = SeccionesdbDatatable
        Seccion.DisplayMember = "Seccion"
        Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
        Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Seccion.Text = ""

        ' Carga fills dbDataTable first. ConfigGrid then replaces the generated columns with the
        ' fixed layout and binds the same, already filled table again.
        Carga()
        ConfigGrid()
    End Sub

    Public Sub Carga()
        Try
            dbDataTable.Clear()
            ' The inner joins list a combo only when product A exists in Articulos and has
            ' matching Rubros, Marcas, Envases and Unidades rows. Descripcion A reads "rubro -
            ' marca - descripcion - envase - cantidad unidad". Precio Real sums both lines at
            ' their own prices: CantProd 2 at 150 plus CantProdAd 1 at 80 gives 380, shown beside
            ' the stored Precio Total.
            Dim cmd1 As New OleDb.OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as [Descripcion A], Articulos.CodBarras as [Producto A], Combos.CantProd as [Cantidad A], Combos.PrecioProd as [Precio A],  Combos.DescProdAd as [Descripcion B], Combos.CodProdAd as [Producto B], Combos.CantProdAd as [Cantidad B], Combos.PrecioProdAd as [Precio B], Combos.[Fecha Desde] as [Fecha Desde], Combos.[Fecha Hasta] as [Fecha Hasta] , Combos.[Precio Total] as [Precio Total] , ((Combos.PrecioProd*Combos.CantProd)+(Combos.PrecioProdAd*Combos.CantProdAd)) as [Precio Real] from (((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) inner join Combos on (Articulos.CodBarras=Combos.CodProducto)) order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)
            ' Clear above keeps the table's columns, so this refill adds rows under the same
            ' aliases that ConfigGrid binds to.
            cmd1.Fill(dbDataTable)

            Text = "Listado de Combos"
            JrBtnNet1.Texto = "Listado de Combos"
            DataGrid1.DataSource = dbDataTable

            Totalregistros = dbDataTable.Rows.Count
            ' RegistroActual is reset only for an empty result. Otherwise it keeps its previous
            ' value, so the label can still point at the row that was current before the reload.
            If Totalregistros = 0 Then RegistroActual = -1
            JrBtnNet17.Texto = "Registro: " & (RegistroActual + 1) & " de " & Totalregistros
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds DataGrid1's columns from scratch. Each bound column's DataPropertyName must equal
    ''' an alias from Carga's SELECT, such as "Precio A". Each Name is the key every other method
    ''' uses to read cells.
    ''' </summary>
    Public Sub ConfigGrid()
        Try
            ' Detaching the data source lets the column set be replaced before the table is bound
            ' again at the end.
            DataGrid1.DataSource = Nothing
            DataGrid1.Columns.Clear()
            DataGrid1.AutoResizeColumns()
            DataGrid1.AutoResizeRows()
            DataGrid1.ScrollBars = ScrollBars.Both

            DataGrid1.Font = New System.Drawing.Font("Microsof Sans Serif", 12)
            DataGrid1.Font = New System.Drawing.Font(DataGrid1.DefaultCellStyle.Font.Size, 12)
            DataGrid1.Font = New System.Drawing.Font(DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)
            DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            DataGrid1.Columns.Add("DescripcionA", "Descripcion A")
            DataGrid1.Columns("DescripcionA").Name = "DescripcionA"
            DataGrid1.Columns("DescripcionA").DataPropertyName = "Descripcion A"
            DataGrid1.Columns("DescripcionA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns("DescripcionA").Visible = True
            DataGrid1.Columns("DescripcionA").Width = 200
            DataGrid1.Columns("DescripcionA").ReadOnly = True

            DataGrid1.Columns.Add("ProductoA", "Producto A")
            DataGrid1.Columns("ProductoA").Name = "ProductoA"
            DataGrid1.Columns("ProductoA").DataPropertyName = "Producto A"
            DataGrid1.Columns("ProductoA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("ProductoA").Visible = True
            DataGrid1.Columns("ProductoA").Width = 120
            DataGrid1.Columns("ProductoA").ReadOnly = True

            DataGrid1.Columns.Add("CantidadA", "Cantidad A")
            DataGrid1.Columns("CantidadA").Name = "CantidadA"
            DataGrid1.Columns("CantidadA").DataPropertyName = "Cantidad A"
            DataGrid1.Columns("CantidadA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("CantidadA").Width = 90
            DataGrid1.Columns("CantidadA").Visible = True
            DataGrid1.Columns("CantidadA").ReadOnly = True

            ' Price headers carry the text returned by Divisa(), and the cells use the "C"
            ' currency format specifier.
            DataGrid1.Columns.Add("PrecioFacturaA", "Precio A" & Divisa())
            DataGrid1.Columns("PrecioFacturaA").Name = "PrecioFacturaA"
            DataGrid1.Columns("PrecioFacturaA").DataPropertyName = "Precio A"
            DataGrid1.Columns("PrecioFacturaA").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("PrecioFacturaA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("PrecioFacturaA").Width = 90
            DataGrid1.Columns("PrecioFacturaA").Visible = True
            DataGrid1.Columns("PrecioFacturaA").ReadOnly = True

            DataGrid1.Columns.Add("DescripcionB", "Descripcion B")
            DataGrid1.Columns("DescripcionB").Name = "DescripcionB"
            DataGrid1.Columns("DescripcionB").DataPropertyName = "Descripcion B"
            DataGrid1.Columns("DescripcionB").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns("DescripcionB").Visible = True
            DataGrid1.Columns("DescripcionB").Width = 200
            DataGrid1.Columns("DescripcionB").ReadOnly = True

            DataGrid1.Columns.Add("ProductoB", "Producto B")
            DataGrid1.Columns("ProductoB").Name = "ProductoB"
            DataGrid1.Columns("ProductoB").DataPropertyName = "Producto B"
            DataGrid1.Columns("ProductoB").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("ProductoB").Width = 120
            DataGrid1.Columns("ProductoB").Visible = True
            DataGrid1.Columns("ProductoB").ReadOnly = True

            DataGrid1.Columns.Add("CantidadB", "Cantidad B")
            DataGrid1.Columns("CantidadB").Name = "CantidadB"
            DataGrid1.Columns("CantidadB").DataPropertyName = "Cantidad B"
            DataGrid1.Columns("CantidadB").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("CantidadB").Width = 90
            DataGrid1.Columns("CantidadB").Visible = True
            DataGrid1.Columns("CantidadB").ReadOnly = True

            DataGrid1.Columns.Add("PrecioFacturaB", "Precio B" & Divisa())
            DataGrid1.Columns("PrecioFacturaB").Name = "PrecioFacturaB"
            DataGrid1.Columns("PrecioFacturaB").DataPropertyName = "Precio B"
            DataGrid1.Columns("PrecioFacturaB").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("PrecioFacturaB").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("PrecioFacturaB").Width = 90
            DataGrid1.Columns("PrecioFacturaB").Visible = True
            DataGrid1.Columns("PrecioFacturaB").ReadOnly = True

            DataGrid1.Columns.Add("FechaDesde", "Fecha Desde")
            DataGrid1.Columns("FechaDesde").Name = "FechaDesde"
            DataGrid1.Columns("FechaDesde").DataPropertyName = "Fecha Desde"
            ' dd/MM/yy shows day, month and two-digit year. The yellow back colour marks the two
            ' date columns, which the user changes through DiaDesde and DiaHasta; GenerarCombos
            ' then saves them.
            DataGrid1.Columns("FechaDesde").DefaultCellStyle.Format = "dd/MM/yy"
            DataGrid1.Columns("FechaDesde").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("FechaDesde").Width = 90
            DataGrid1.Columns("FechaDesde").Visible = True
            DataGrid1.Columns("FechaDesde").DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            DataGrid1.Columns("FechaDesde").ReadOnly = True


            DataGrid1.Columns.Add("FechaHasta", "Fecha Hasta")
            DataGrid1.Columns("FechaHasta").Name = "FechaHasta"
            DataGrid1.Columns("FechaHasta").DataPropertyName = "Fecha Hasta"
            DataGrid1.Columns("FechaHasta").DefaultCellStyle.Format = "dd/MM/yy"
            DataGrid1.Columns("FechaHasta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("FechaHasta").Width = 90
            DataGrid1.Columns("FechaHasta").Visible = True
            DataGrid1.Columns("FechaHasta").DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
            DataGrid1.Columns("FechaHasta").ReadOnly = True

            ' The Precio Final header is bound to the stored Precio Total, and DataGrid1_CellClick
            ' copies this cell into PrecioFinal.
            DataGrid1.Columns.Add("PrecioTotal", "Precio Final " & Divisa())
            DataGrid1.Columns("PrecioTotal").Name = "PrecioTotal"
            DataGrid1.Columns("PrecioTotal").DataPropertyName = "Precio Total"
            DataGrid1.Columns("PrecioTotal").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("PrecioTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("PrecioTotal").Width = 90
            DataGrid1.Columns("PrecioTotal").Visible = True
            DataGrid1.Columns("PrecioTotal").ReadOnly = True

            ' Precio Real is computed by the query rather than stored, so it changes only when the
            ' table is reloaded.
            DataGrid1.Columns.Add("PrecioReal", "Precio Real " & Divisa())
            DataGrid1.Columns("PrecioReal").Name = "PrecioReal"
            DataGrid1.Columns("PrecioReal").DataPropertyName = "Precio Real"
            DataGrid1.Columns("PrecioReal").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("PrecioReal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("PrecioReal").Width = 90
            DataGrid1.Columns("PrecioReal").Visible = True
            DataGrid1.Columns("PrecioReal").ReadOnly = True

            ' The checkbox column goes last. The twelve bound columns above take indexes 0 to 11,
            ' so l = 12 holds only while that count and order stay the same. Button2_Click,
            ' Button3_Click and BorrarCombos look it up by its name "Selección". It has no
            ' DataPropertyName, so its ticks are not written to the table.
            Dim col As New DataGridViewCheckBoxColumn
            Dim l As Integer = 12
            DataGrid1.Columns.Add(col)
            DataGrid1.Columns(l).Name = "Selección"
            DataGrid1.Columns(l).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(l).Width = 90
            DataGrid1.Columns(l).Visible = True
            DataGrid1.Columns(l).DefaultCellStyle.BackColor = Color.Beige


            ' These DisplayIndex values repeat the order of creation, which pins the visual column
            ' order.
            DataGrid1.Columns.Item("DescripcionA").DisplayIndex = 0
            DataGrid1.Columns.Item("ProductoA").DisplayIndex = 1
            DataGrid1.Columns.Item("CantidadA").DisplayIndex = 2
            DataGrid1.Columns.Item("PrecioFacturaA").DisplayIndex = 3

            DataGrid1.Columns.Item("DescripcionB").DisplayIndex = 4
            DataGrid1.Columns.Item("ProductoB").DisplayIndex = 5
            DataGrid1.Columns.Item("CantidadB").DisplayIndex = 6
            DataGrid1.Columns.Item("PrecioFacturaB").DisplayIndex = 7

            DataGrid1.Columns.Item("FechaDesde").DisplayIndex = 8
            DataGrid1.Columns.Item("FechaHasta").DisplayIndex = 9
            DataGrid1.Columns.Item("PrecioTotal").DisplayIndex = 10
            DataGrid1.Columns.Item("PrecioReal").DisplayIndex = 11
            DataGrid1.Columns.Item(l).DisplayIndex = 12
            ' Binding after the columns exist fills each one through its DataPropertyName.
            DataGrid1.DataSource = dbDataTable
            DataGrid1.Refresh()
        Catch ex As Exception
            MsgBox("Error en Configuración de Grilla")
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        Dim KeyCode As Short = CShort(e.KeyCode)
        ' Handles the same F12 and Escape keys as the form-level handler while Text1 has focus.
        If KeyCode = 123 Then 'F12=Salir
            Close()
        End If
        If KeyCode = 27 Then 'Escape
            Text1.Text = "" 'Limpia el TextBox
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            ' This handler checks RowCount rather than relying on On Error to get past an empty
            ' grid.
            If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True 'Posiciona en la primer fila
            Text1.Focus()
        End If
    End Sub

    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        On Error Resume Next

        ' Enter (13) hands control to the grid. With empty search text the first row is selected,
        ' and the selection colour stays red until one of the reset paths restores Highlight.
        If KeyAscii = 13 Then
            If Text1.Text = "" Then DataGrid1.Rows(0).Cells(0).Selected = True
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
            DataGrid1.Focus()
        End If
        ' KeyAscii is never altered above, so the write-back and the zero check take effect only
        ' for a NUL character.
        e.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub Text1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.TextChanged
        Dim InputString As String
        Dim words As String()
        ' The Like pattern in Cadena is rebuilt from scratch on every change. An empty box exits
        ' without moving the selection.
        Cadena = ""
        Select Case Text1.Text
            Case ""
                Exit Sub
            Case Else
                ' Split text based on characters or regular expression pattern.
                InputString = Text1.Text
                ' Consecutive separators yield empty pieces, which the loop below skips.
                words = InputString.Split(CChar(" "), CChar(","), CChar("."), CChar(":"), CChar(vbTab))

                ' Extract each word in the array.
                Dim word As String
                Dim blnFound As Boolean
                Dim Fila As Long
                blnFound = False
                For Each word In words

                    Select Case word
                        Case ""

                        Case Else
                            If blnFound = True Then
                                Cadena = Cadena & " "
                            Else
                                If CheckBox1.Checked = True Then
                                    Cadena = "*" & Cadena
                                End If
                            End If
                            ' Each word gets a trailing * and words are joined by a space. "gas
                            ' coca" becomes "gas* coca*": the text must start with "gas" and later
                            ' contain " coca". With F1 (CheckBox1) on it becomes "*gas* coca*", so
                            ' the first word may also appear mid-text. A typed [ becomes [[], the
                            ' Like class for a literal bracket.
                            Cadena = Cadena & word.Replace("[", "[[]") & "*"
                    End Select
                    blnFound = True
                Next word

                ' Rows are scanned in display order, so the sort set by CheckBox2 decides which
                ' match is found first. Only that first match is selected, and RegistroActual
                ' follows the row being tested so the label shows it.
                For Fila = 0 To DataGrid1.RowCount - 1
                    DataGrid1.ClearSelection()
                    RegistroActual = Fila

                    If CheckBox2.Checked = True Then
                        ' Both sides go through UCase so the match ignores case. Characters ? and
                        ' # typed by the user act as Like wildcards. The code column is
                        ' searched with F2 on, the description otherwise.
                        If UCase(DataGrid1.Rows(CInt(Fila)).Cells("ProductoA").Value.ToString) Like UCase(Cadena) Then
                            DataGrid1.Refresh()
                            DataGrid1.Rows(CInt(Fila)).Cells(0).Selected = True
                            Exit For
                        End If
                    Else
                        If UCase(DataGrid1.Rows(CInt(Fila)).Cells("DescripcionA").Value.ToString) Like UCase(Cadena) Then
                            DataGrid1.Refresh()
                            DataGrid1.Rows(CInt(Fila)).Cells(0).Selected = True
                            Exit For
                        End If
                    End If


                    ' Reaching the last row (by Totalregistros, the count from the last load)
                    ' without a match shows a message and removes the last typed character. That
                    ' assignment raises TextChanged again, so the shorter text is searched anew: a
                    ' failing "cocaz" falls back to "coca". A one-character search leaves the box
                    ' empty, and the re-entered handler exits.
                    If RegistroActual + 1 = Totalregistros Then
                        MsgBox("No se encontraron Registros", MsgBoxStyle.Information)
                        DataGrid1.ClearSelection()
                        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
                        DataGrid1.Focus()
                        DataGrid1.Rows(0).Cells(0).Selected = True 'Posiciona en la primer fila
                        Text1.Text = Text1.Text.Remove(Text1.Text.Length - 1)
                        Text1.SelectionStart = Text1.Text.Length
                        Text1.Focus()
                    End If
                Next
                If Totalregistros = 0 Then RegistroActual = -1
                JrBtnNet17.Texto = "Registro: " & (RegistroActual + 1) & " de " & Totalregistros
        End Select
    End Sub

    Private Sub DataGrid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        RegistroActual = DataGrid1.CurrentRow.Index
        If (Totalregistros = 0) Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & (RegistroActual + 1) & " de " & Totalregistros
    End Sub

    Private Sub DataGrid1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")
    End Sub

    Private Sub DataGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' sel is raised only while the modal ItemSel dialog is open and then returned to 0. Salida
        ' and NroItem are read after the dialog closes to fill Proveedor.
        sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Proveedor.Text = NroItem
        End If
        sel = 0
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Rubro.Text = ""
        Marca.Text = ""
        Envase.Text = ""
        Proveedor.Text = ""
        Descripcion.Text = ""
        Seccion.Text = ""
        ' Carga's query does not read the filter boxes, so after clearing them this reload lists
        ' every combo.
        Carga()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Carga()
    End Sub

    Sub CargarGrilla2()
        Me.Text = "Listado de Combos"
        JrBtnNet1.Texto = "Listado de Combos"
        CambiarCursor()

        CargaCodSecciones()
        ' Each non-empty filter adds an " and ..." fragment after the fixed "where rubro >= ''",
        ' which lets every fragment start with "and". Section and provider codes are pasted in
        ' through Val, which yields a number: Val("12") is 12, and text without leading digits
        ' gives 0. The four text filters use ? markers instead.
        Cadena = IIf(CodigoSeccion = "", "", " and CodSeccion = " & Val(CodigoSeccion) & "") +
          IIf(Rubro.Text = "", "", " and Rubro = ?") +
          IIf(Marca.Text = "", "", " and Marca = ?") +
          IIf(Envase.Text = "", "", " and Envase = ?") +
          IIf(Proveedor.Text = "", "", " and CodProveedor = " & Val(Proveedor.Text) & "") +
          IIf(Descripcion.Text = "", "", " and Descripcion = ?")

        Dim dbCommand1 As New OleDb.OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, Articulos.CodBarras, Articulos.PrecioFactura, Promociones.[Descuento] as Descuento, Promociones.[Fecha Desde] as [Fecha Desde], Promociones.[Fecha Hasta] as [Fecha Hasta], (Articulos.PrecioFactura*(1-(Promociones.[Descuento])/100)) as [Precio Final] from (((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) inner join Promociones on  (Articulos.CodBarras=Promociones.CodProducto)) where rubro >= '' " & Cadena & " order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection)
        ' OleDb binds ? markers by position, not by name, so these calls must stay in the order
        ' Rubro, Marca, Envase, Descripcion, matching the fragments. With only Marca and
        ' Descripcion filled, the SQL has two markers and gets two values in that order.
        If Rubro.Text <> "" Then dbCommand1.Parameters.AddWithValue("@Rubro", Rubro.Text)
        If Marca.Text <> "" Then dbCommand1.Parameters.AddWithValue("@Marca", Marca.Text)
        If Envase.Text <> "" Then dbCommand1.Parameters.AddWithValue("@Envase", Envase.Text)
        If Descripcion.Text <> "" Then dbCommand1.Parameters.AddWithValue("@Descripcion", Descripcion.Text)
        dbDataTable.Clear()
        dbAdapter.SelectCommand = dbCommand1
        dbAdapter.Fill(dbDataTable)
        DataGrid1.DataSource = dbDataTable

        Totalregistros = dbDataTable.Rows.Count
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & (RegistroActual + 1) & " de " & Totalregistros
        ' ConfigGrid runs after the fill and binds dbDataTable to the fixed column layout again.
        ConfigGrid()
        MOk()
    End Sub

    Private Sub JrBtnNet17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet17.Click

    End Sub

    Private Sub Proveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Proveedor.TextChanged

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Close()
    End Sub


    Private Sub JrBtnNet14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet14.Click

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        On Error Resume Next
        Text1.Text = "" 'Limpia el TextBox
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
        DataGrid1.Focus()
        DataGrid1.Rows(0).Cells(0).Selected = True 'Posiciona en la primer fila
        If CheckBox2.Checked = True Then
            ' Sorting by code or by description makes the row-by-row search in Text1_TextChanged
            ' meet matches in that order. The grid keeps this order until it is sorted some other
            ' way.
            DataGrid1.Sort(DataGrid1.Columns("ProductoA"), ComponentModel.ListSortDirection.Ascending)
        Else
            DataGrid1.Sort(DataGrid1.Columns("DescripcionA"), ComponentModel.ListSortDirection.Ascending)
        End If
        Text1.Focus()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        On Error Resume Next
        ' Only resets the search, so the next keystroke builds a pattern with or without the
        ' leading *.
        Text1.Text = "" 'Limpia el TextBox
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
        DataGrid1.Focus()
        DataGrid1.Rows(0).Cells(0).Selected = True 'Posiciona en la primer fila
        Text1.Focus()
    End Sub


    Private Sub ImprimirPrecioArticulos_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirPrecioArticulos.PrintPage
        Dim fuente = New Font("arial", 10, FontStyle.Bold)
        Dim fuente2 = New Font("arial", 24, FontStyle.Bold)
        Dim altura1 As Integer = CInt(fuente.GetHeight(e.Graphics))
        Dim altura2 As Integer = CInt(fuente2.GetHeight(e.Graphics))
        Dim fila As Long
        Dim FilaSel As String
        Dim linea() As String


        ' Rows are walked by the field i, not by fila, so the position survives from one PrintPage
        ' call to the next. Each pass of the While fills one band of up to three labels side by
        ' side.
        For fila = i To DataGrid1.RowCount - 1
            While (j <= 2)
                If (i > DataGrid1.RowCount - 1) Then Exit For
                If CBool(DataGrid1.Rows(i).Cells("Imprimir").Value) Then
                    FilaSel = DataGrid1.Rows(i).Cells("DescripcionA").Value.ToString
                    ' The description is split on "-" into its joined pieces, and each piece is
                    ' drawn on its own line cut to 34 characters.
                    linea = FilaSel.Split("-"c)
                    'Renglon1 - Ingresar el Primer Renglon
                    linea_actual = linea_actual + 1
                    e.Graphics.DrawString(Mid(linea(0) & "-" & linea(1), 1, 34), fuente, Brushes.Black, CSng(50 + j * 250), altura1 * linea_actual)
                    'Renglon2 - Ingresar el Segundo Renglon
                    linea_actual = linea_actual + 1
                    e.Graphics.DrawString(Mid(linea(2), 1, 34), fuente, Brushes.Black, CSng(50 + j * 250), altura1 * linea_actual)
                    'Renglon3 - Ingresar el Tercer Renglon
                    linea_actual = linea_actual + 1
                    ' Mid(..., 35, 68) takes up to 68 characters from the 35th, continuing the
                    ' description on another line. The line counter advances only when that text
                    ' is not empty, so short descriptions leave no gap.
                    e.Graphics.DrawString(Mid(linea(2), 35, 68), fuente, Brushes.Black, CSng(50 + j * 250), altura1 * linea_actual)
                    If Not Mid(linea(2), 35, 68) = "" Then
                        linea_actual = linea_actual + 1
                    End If
                    'Renglon 4 - Ingresar el Cuarto Renglon
                    e.Graphics.DrawString(Mid(linea(3) & "-" & linea(4), 1, 34), fuente, Brushes.Black, CSng(50 + j * 250), altura1 * linea_actual)
                    'Renglon 5 - Ingresar el Quinto Renglon (el precio)
                    linea_actual = linea_actual + 1
                    ' The price uses the larger font and is raised by a sixth of that font's
                    ' height to fit the small-font line grid.
                    e.Graphics.DrawString(Format(DataGrid1.Rows(i).Cells("PrecioFactura").Value, "C" & D), fuente2, Brushes.Black, CSng(50 + j * 250), CSng((altura1 * linea_actual) - altura2 / 6))
                    'No Ingresa Renglon - El Sexto Renglon
                    linea_actual = linea_actual + 2
                    e.Graphics.DrawString(Mid("Cod." & DataGrid1.Rows(i).Cells("ProductoA").Value.ToString, 1, 15), fuente, Brushes.Black, CSng(50 + j * 250), altura1 * linea_actual)

                    ' Returning to linea_producto puts the next label of the band on the same top
                    ' line, one column to the right.
                    linea_actual = linea_producto
                    sel = sel + 1
                    j = j + 1
                End If
                i = i + 1
            End While
            ' When the While ends, j has passed the last column, so the next band starts again at
            ' the first column.
            If j >= 2 Then
                j = 0
            End If
            If i > DataGrid1.RowCount - 1 Then Exit For

            ' After more than 20 labels, such as seven full bands of three, the page ends.
            ' HasMorePages with Exit Sub makes the printing system call this handler again,
            ' resuming from i with the line counters at 0. Otherwise the next band starts 10 lines
            ' further down.
            If sel > 20 Then
                sel = 0
                pagina = pagina + 1
                linea_actual = 0
                linea_producto = 0
                e.HasMorePages = True
                Exit Sub
            Else
                linea_producto = linea_producto + 10
                linea_actual = linea_producto
            End If
        Next fila
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirPrecioArticulos
        PrintDialog1.PrinterSettings = ImprimirPrecioArticulos.PrinterSettings
        Dim r As DialogResult = PrintDialog1.ShowDialog()
        If r = Windows.Forms.DialogResult.OK Then
            'Vaciar Variables
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            sel = 0
            ImprimirPrecioArticulos.DefaultPageSettings.Landscape = False
            ImprimirPrecioArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
            ImprimirPrecioArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirPrecioArticulos.Print()
        End If
    End Sub


    ''' <summary>
    ''' Looks up the section by name, ignoring case, in a freshly filled copy of Secciones and keeps
    ''' the Codigo of the first match. An empty box or no match leaves CodigoSeccion empty. On a
    ''' database error the message is shown and CodigoSeccion keeps its previous value.
    ''' </summary>
    Sub CargaCodSecciones()
        On Error GoTo Err_Handler
        If Seccion.Text = "" Then
            CodigoSeccion = ""
        Else
            'Busca la existencia
            SelSeccionesdbDatatable.Clear()
            SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
            Dim Fila As Long 'Inicio FOR
            For Fila = 0 To SelSeccionesdbDatatable.Rows.Count - 1
                With SelSeccionesdbDatatable.Rows
                    If UCase(SelSeccionesdbDatatable.Rows(CInt(Fila)).Item("Seccion").ToString()) = UCase(Seccion.Text.ToString()) Then
                        CodigoSeccion = SelSeccionesdbDatatable.Rows(CInt(Fila)).Item("Codigo").ToString()
                        Exit For
                    Else
                        CodigoSeccion = ""
                    End If
                End With
            Next
        End If
        Exit Sub
Err_Handler:
        MsgBox(Err.Description)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            'Vaciar Variables
            linea_actual = 0
            ' Preview renders by raising PrintPage, so it needs the same reset of the counters as
            ' printing does.
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            sel = 0

            ImprimirPrecioArticulos.DefaultPageSettings.Landscape = False

            ImprimirPrecioArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirPrecioArticulos
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Fila As Long
        ' Ticks the Selección cell of every row, marking every listed combo for BorrarCombos.
        For Fila = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(CInt(Fila)).Cells("Selección").Value = True
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Fila As Long
        ' Clears the Selección tick on every row.
        For Fila = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(CInt(Fila)).Cells("Selección").Value = False
        Next
    End Sub

    Private Sub ImprimirListas_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirListas.PrintPage
        Dim Fuente = New Font("arial", 14, FontStyle.Regular)
        Dim Fuente2 = New Font("arial", 16, FontStyle.Bold)
        Dim altura1 As Integer = CInt(Fuente.GetHeight(e.Graphics))
        Dim i As Long

        ' A header logo is drawn in two cases: image mode with ImagenLogo.tmp present in the
        ' application folder, or text mode with a non-empty Logo text. In every other case the
        ' program name is printed instead.
        If (My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")) Or (My.Settings.SeleccionLogo = False And My.Settings.Logo <> "") Then
            If My.Settings.SeleccionLogo = True Then
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    Dim imageToPrint As Image = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    Dim x As Integer = 10
                    Dim y As Integer = 10
                    ' DrawImage takes width and height, so x + 165 and y + 53 give a 175 by 63
                    ' area at (10, 10).
                    e.Graphics.DrawImage(imageToPrint, x, y, x + 165, y + 53)
                End If
            Else
                If Not IsNothing(My.Settings.Logo) And My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo) Then
                    Dim BrushLogo As New SolidBrush(My.Settings.ColorLogoFore)
                    e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, BrushLogo, 10, 10)
                End If
            End If
            ' Five lines are skipped so the title prints below the logo.
            linea_actual = linea_actual + 5
        Else
            linea_actual = linea_actual + 1
            e.Graphics.DrawString(NOMBREPrograma, Fuente2, Brushes.Black, 5, altura1 * linea_actual) 'Imprime Nombre del Programa
            linea_actual = linea_actual + 1
            linea_actual = linea_actual + 1

        End If
        e.Graphics.DrawString("   " & "Listado de Precios", Fuente2, Brushes.Black, 0, altura1 * linea_actual)
        linea_actual = linea_actual + 1
        linea_actual = linea_actual + 1
        ' The headings sit at x = 10, 700 and 904, the same offsets each row uses for description,
        ' code and price.
        e.Graphics.DrawString("Descripción", Fuente, Brushes.Black, 10, altura1 * linea_actual)
        e.Graphics.DrawString("código", Fuente, Brushes.Black, 700, altura1 * linea_actual)
        e.Graphics.DrawString("Precio " & Divisa() & "", Fuente, Brushes.Black, 904, altura1 * linea_actual)
        linea_actual = linea_actual + 1
        For i = linea_producto To DataGrid1.RowCount - 1
            If CBool(DataGrid1.Rows(CInt(i)).Cells("Imprimir").Value) Then
                e.Graphics.DrawString(Mid(DataGrid1.Rows(CInt(i)).Cells("DescripcionA").Value.ToString, 1, 75), Fuente, Brushes.Black, 10, altura1 * linea_actual)
                e.Graphics.DrawString(Mid(DataGrid1.Rows(CInt(i)).Cells("ProductoA").Value.ToString, 1, 15), Fuente, Brushes.Black, 700, altura1 * linea_actual)
                e.Graphics.DrawString(Format(DataGrid1.Rows(CInt(i)).Cells("PrecioFactura").Value, "C" & D), Fuente, Brushes.Black, 904, altura1 * linea_actual)
                linea_actual = linea_actual + 1
                linea_producto = linea_producto + 1
            End If
            ' A page ends once the next line's top reaches MarginBounds.Bottom. The handler is
            ' then called again for the next page with linea_actual back at 0.
            If linea_actual * altura1 >= e.MarginBounds.Bottom Then
                pagina = pagina + 1
                linea_actual = 0
                e.HasMorePages = True
                Exit For
            End If
            If linea_producto > DataGrid1.RowCount - 1 Then
                e.HasMorePages = False
                linea_actual = 0
                Exit For
            End If
        Next
        ' A further copy is made by restarting the list at row 0 and requesting one more page,
        ' until Copias reaches the copy count in the printer settings; with Copies = 2 one restart
        ' occurs. The last pass resets the counters for the next job.
        If linea_producto >= DataGrid1.RowCount - 1 And Copias < ImprimirListas.PrinterSettings.Copies Then
            Copias = Copias + 1
            linea_actual = 0
            linea_producto = 0
            e.HasMorePages = True
        ElseIf linea_producto >= DataGrid1.RowCount - 1 Then
            e.HasMorePages = False
            linea_actual = 0
            linea_producto = 0
            Copias = 1
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Vaciar Variables
        linea_actual = 0
        linea_producto = 0
        pagina = 1
        i = 0
        j = 0
        sel = 0

        ' Landscape is set before the preview so MarginBounds, and with it the rows per page,
        ' follow the wider page.
        ImprimirListas.DefaultPageSettings.Landscape = True

        PrintPreviewDialog2.Document = ImprimirListas
        PrintPreviewDialog2.ShowDialog()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintDialog2.AllowSomePages = True
        PrintDialog2.ShowHelp = True
        PrintDialog2.Document = ImprimirListas
        PrintDialog2.PrinterSettings = ImprimirListas.PrinterSettings
        Dim r As DialogResult = PrintDialog2.ShowDialog()
        If r = Windows.Forms.DialogResult.OK Then
            'Vaciar Variables
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            sel = 0
            ImprimirListas.DefaultPageSettings.Landscape = True
            ImprimirListas.PrinterSettings.PrinterName = My.Settings.Impresora
            ImprimirListas.PrinterSettings = PrintDialog2.PrinterSettings
            ImprimirListas.Print()
        End If
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        GenerarCombos()
    End Sub

    Sub GenerarCombos()
        Dim NuevoProd As Boolean = False

        Dim msgb As Byte
        ' Declining leaves the database and the grid untouched.
        msgb = MsgBox("Se Guardará el Combo seleccionado, Actualizando el Precio Final y las fechas dadas ¿Continuar?", MsgBoxStyle.YesNo)
        If msgb = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            ' Nothing is written and no message is shown when PrecioFinal is empty, but the grid
            ' is still reloaded by Carga below.
            If Not PrecioFinal.Text = "" Then
                ' ExecuteNonQuery needs an open connection. It is closed on both the normal and
                ' the exception path.
                dbConnection.Open() 'Abre la conexion
                cmd = New OleDb.OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.Connection = dbConnection
                ' Product A's code from the current row is the key: an existing Combos record is
                ' updated, otherwise a new one is inserted. NuevoProd marks the update path and
                ' selects the message shown afterwards.
                If BuscarCombo(DataGrid1.CurrentRow.Cells("ProductoA").Value.ToString) = True Then
                    NuevoProd = True
                    cmd.CommandText = "UPDATE Combos SET CantProd=?, PrecioProd=?, CodProdAd=?, DescProdAd=?, CantProdAd=?, PrecioProdAd=?, [Precio Total]=?, [Fecha Desde]=?, [Fecha Hasta]=? WHERE CodProducto=? "
                    ' These ten parameters must follow the SET order and end with the WHERE key,
                    ' because OleDb matches ? markers by position. Grid cells supply both product
                    ' lines, while the total and the dates come from PrecioFinal, DiaDesde and
                    ' DiaHasta.
                    cmd.Parameters.Add("@CantProd", OleDb.OleDbType.Single).Value = CSng(DataGrid1.CurrentRow.Cells("CantidadA").Value.ToString)
                    cmd.Parameters.Add("@PrecioProd", OleDb.OleDbType.Currency).Value = DataGrid1.CurrentRow.Cells("PrecioFacturaA").Value.ToString
                    cmd.Parameters.Add("@CodProdAd", OleDb.OleDbType.WChar, 13).Value = DataGrid1.CurrentRow.Cells("ProductoB").Value.ToString
                    cmd.Parameters.Add("@DescProdAd", OleDb.OleDbType.WChar, 100).Value = DataGrid1.CurrentRow.Cells("DescripcionB").Value.ToString
                    cmd.Parameters.Add("@CantProdAd", OleDb.OleDbType.Single).Value = CSng(DataGrid1.CurrentRow.Cells("CantidadB").Value.ToString)
                    cmd.Parameters.Add("@PrecioProdAd", OleDb.OleDbType.Currency).Value = DataGrid1.CurrentRow.Cells("PrecioFacturaB").Value.ToString
                    cmd.Parameters.Add("@Precio Total", OleDb.OleDbType.Single).Value = CSng(PrecioFinal.Text)
                    cmd.Parameters.Add("@Fecha Desde", OleDb.OleDbType.Date).Value = DiaDesde.Value
                    cmd.Parameters.Add("@Fecha Hasta", OleDb.OleDbType.Date).Value = DiaHasta.Value
                    cmd.Parameters.Add("@CodProducto", OleDb.OleDbType.WChar, 13).Value = DataGrid1.CurrentRow.Cells("ProductoA").Value.ToString
                Else
                    ' Eleven markers, filled in column-list order. Descripcion stores product A's
                    ' joined Descripcion A text.
                    cmd.CommandText = "INSERT INTO Combos (CodProducto, Descripcion, CantProd, PrecioProd, CodProdAd, DescProdAd, CantProdAd, PrecioProdAd, [Precio Total], [Fecha Desde], [Fecha Hasta]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                    cmd.Parameters.Add("@CodProducto", OleDb.OleDbType.WChar, 13).Value = DataGrid1.CurrentRow.Cells("ProductoA").Value.ToString
                    cmd.Parameters.Add("@Descripcion", OleDb.OleDbType.WChar, 100).Value = DataGrid1.CurrentRow.Cells("DescripcionA").Value.ToString
                    cmd.Parameters.Add("@CantProd", OleDb.OleDbType.Single).Value = CSng(DataGrid1.CurrentRow.Cells("CantidadA").Value.ToString)
                    cmd.Parameters.Add("@PrecioProd", OleDb.OleDbType.Currency).Value = DataGrid1.CurrentRow.Cells("PrecioFacturaA").Value.ToString
                    cmd.Parameters.Add("@CodProdAd", OleDb.OleDbType.WChar, 13).Value = DataGrid1.CurrentRow.Cells("ProductoB").Value.ToString
                    cmd.Parameters.Add("@DescProdAd", OleDb.OleDbType.WChar, 100).Value = DataGrid1.CurrentRow.Cells("DescripcionB").Value.ToString
                    cmd.Parameters.Add("@CantProdAd", OleDb.OleDbType.Single).Value = CSng(DataGrid1.CurrentRow.Cells("CantidadB").Value.ToString)
                    cmd.Parameters.Add("@PrecioProdAd", OleDb.OleDbType.Currency).Value = DataGrid1.CurrentRow.Cells("PrecioFacturaB").Value.ToString
                    ' CSng parses PrecioFinal using the current culture. Text that is not a number
                    ' raises before ExecuteNonQuery and lands in the Catch, so nothing is saved.
                    cmd.Parameters.Add("@Precio Total", OleDb.OleDbType.Single).Value = CSng(PrecioFinal.Text)
                    cmd.Parameters.Add("@Fecha Desde", OleDb.OleDbType.Date).Value = DiaDesde.Value
                    cmd.Parameters.Add("@Fecha Hasta", OleDb.OleDbType.Date).Value = DiaHasta.Value
                End If
                cmd.ExecuteNonQuery()
            End If
            dbConnection.Close()

            If NuevoProd = True Then
                msgAviso("Se ha Modificado un Combo")
            ElseIf Not PrecioFinal.Text = "" Then
                msgAviso("Se ha generado un Combo")
            End If

            ' Reloading shows the saved total and dates in the grid.
            Carga()
        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when at least one Combos row has this CodProducto; If(CodBarras, "") passes an
    ''' empty string in place of Nothing. It runs while GenerarCombos holds the connection open, and
    ''' Fill leaves an already open connection open. On an error the message is shown and the
    ''' function returns its default, False, which sends GenerarCombos down the INSERT path.
    ''' </summary>
    Function BuscarCombo(ByVal CodBarras As String) As Boolean
        Try
            CambiarCursor()
            'Busca la existencia
            Dim dbAdapter1 As OleDb.OleDbDataAdapter
            Dim dbDataTable1 As New DataTable
            dbAdapter1 = New OleDb.OleDbDataAdapter("Select * from Combos where [CodProducto]=?", dbConnection)
            dbAdapter1.SelectCommand.Parameters.AddWithValue("@CodProducto", If(CodBarras, ""))
            dbDataTable1.Clear()
            dbAdapter1.Fill(dbDataTable1)

            If dbDataTable1.Rows.Count > 0 Then
                BuscarCombo = True
            Else
                BuscarCombo = False
            End If
            MOk()
        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub DataGrid1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        If Not IsNothing(DataGrid1.CurrentRow) Then
            Try
                ' Copies the clicked row's stored total and dates into the controls that
                ' GenerarCombos saves. Each date string is converted when assigned to Value. An
                ' empty or unreadable date raises and is reported, with PrecioFinal already
                ' updated.
                PrecioFinal.Text = DataGrid1.CurrentRow.Cells("PrecioTotal").Value.ToString
                DiaDesde.Value = DataGrid1.CurrentRow.Cells("FechaDesde").Value.ToString
                DiaHasta.Value = DataGrid1.CurrentRow.Cells("FechaHasta").Value.ToString
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub DataGrid1_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick
        If Not IsNothing(DataGrid1.CurrentRow) Then
            Try
                ' Same copy as DataGrid1_CellClick, for clicks on cell content such as the
                ' Selección checkbox.
                PrecioFinal.Text = DataGrid1.CurrentRow.Cells("PrecioTotal").Value.ToString
                DiaDesde.Value = DataGrid1.CurrentRow.Cells("FechaDesde").Value.ToString
                DiaHasta.Value = DataGrid1.CurrentRow.Cells("FechaHasta").Value.ToString
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Sub BorrarCombos()
        Dim Contador As Integer = 0
        Dim Fila As Integer

        Dim msgb As Byte
        msgb = MsgBox("Se Eliminarán los Combos seleccionados, ¿Continuar?", MsgBoxStyle.YesNo)
        If msgb = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            ' One connection stays open across all deletes and through Carga, since Fill keeps an
            ' open connection open. It is closed afterwards or in the Catch.
            dbConnection.Open() 'Abre la conexion
            For Fila = 0 To DataGrid1.Rows.Count - 1
                cmd = New OleDb.OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.Connection = dbConnection
                RegistroActual = Fila
                ' Cells never ticked hold Nothing, which compares as not True, so only ticked rows
                ' are deleted. The DELETE removes every Combos record with that CodProducto.
                If DataGrid1.Rows(Fila).Cells("Selección").Value = True Then
                    Contador = Contador + 1
                    cmd.CommandText = "DELETE Combos.* FROM Combos WHERE CodProducto=? "
                    cmd.Parameters.Add("@CodProducto", OleDb.OleDbType.WChar, 13).Value = DataGrid1.Rows(Fila).Cells("ProductoA").Value
                    cmd.ExecuteNonQuery()
                End If
                If (Totalregistros = 0) Then RegistroActual = -1
                ' The label is updated for each row examined and ends on the last row.
                JrBtnNet17.Texto = "Registro: " & (RegistroActual + 1) & " de " & Totalregistros
            Next

            If Contador = 0 Then
                msgAviso("¡No se seleccionaron Combos!")
            Else
                msgAviso("Se han Eliminado " & Contador & " Combos")
            End If
            ' RegistroActual is set to 0 before Carga, so the label restarts at Registro: 1 when
            ' rows remain.
            RegistroActual = 0
            Carga()
            dbConnection.Close()
        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        BorrarCombos()
    End Sub

    Private Sub DataGrid1_CellEnter1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter
        ' CurrentRow.Index is zero-based and the label adds one, so entering the third row shows
        ' Registro: 3 de N.
        RegistroActual = DataGrid1.CurrentRow.Index
        If (Totalregistros = 0) Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & (RegistroActual + 1) & " de " & Totalregistros
    End Sub

    Private Sub DataGrid1_DataError1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid1.DataError
        ' After the message, SendKeys sends Ctrl+Z to the control that has focus.
        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")
    End Sub

End Class
