' Lists the articles that have a promotion, each joined with its rubro, marca, envase and unidad,
' in DataGrid1 with the final promoted price, and creates, updates or deletes promotions for the
' rows ticked in Selección. Carga loads the unfiltered list and CargarGrilla a filtered one; both
' fill the single dbDataTable and go through ConfigGrid, which rebuilds the columns and clears
' every tick. Typing in Text1 runs an incremental Like search over the loaded rows. The two
' PrintPage handlers keep their position in class fields across pages, so each print start resets
' those fields first.
Imports System.Drawing.Printing
Public Class VisorPromociones
    ''' <summary>
    ''' CargarGrilla reuses this adapter and swaps its SelectCommand on each call. dbDataTable is
    ''' the one table bound to DataGrid1, and Carga and CargarGrilla clear and refill it, so any
    ''' handler that reads grid rows sees whichever load ran last.
    ''' </summary>
    ReadOnly dbAdapter As New OleDb.OleDbDataAdapter
    ReadOnly dbDataSet As New DataSet
    ReadOnly dbDataTable As New DataTable
    ''' <summary>
    ''' Totalregistros holds the row count of the last load and RegistroActual the zero-based
    ''' current row. The label text 'Registro: x de y' uses RegistroActual + 1 as x, so an empty
    ''' load sets RegistroActual to -1 and the label reads 'Registro: 0 de 0'.
    ''' </summary>
    Private Totalregistros As Long
    Private RegistroActual As Long

    ''' <summary>
    ''' Form-level shortcuts: F12 closes the form, Escape clears the search and returns the
    ''' highlight to the first cell, and F1 and F2 flip the two search-mode check boxes.
    ''' </summary>
    Private Sub VisorPromociones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = CShort(e.KeyCode)
        ' On Error Resume Next lets the remaining steps run when the grid is empty and Rows(0)
        ' fails.
        On Error Resume Next

        If KeyCode = System.Windows.Forms.Keys.F12 Then
            Me.Close()
        End If
        If KeyCode = System.Windows.Forms.Keys.Escape Then
            Text1.Text = ""
            Me.DataGrid1.ClearSelection()
            ' Restores the system highlight colour, undoing the red selection colour that Enter in
            ' Text1 applies.
            Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            Me.DataGrid1.Focus()
            Me.DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
        'Búsqueda Global
        If KeyCode = System.Windows.Forms.Keys.F1 Then
            ' Toggling CheckBox1 also raises CheckBox1_CheckedChanged, which repeats this reset.
            ' With CheckBox1 ticked, the pattern built in Text1_TextChanged starts with '*', so
            ' the first word may appear anywhere in the description.
            If Me.CheckBox1.Checked Then
                Me.CheckBox1.Checked = False
            Else : Me.CheckBox1.Checked = True
            End If
            Text1.Text = ""
            Me.DataGrid1.ClearSelection()
            Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            Me.DataGrid1.Focus()
            Me.DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
        'Búsqueda por Codigo
        If KeyCode = System.Windows.Forms.Keys.F2 Then
            ' Toggling CheckBox2 moves the search to the barcode column, and its CheckedChanged
            ' handler re-sorts the grid by that column.
            If Me.CheckBox2.Checked Then
                Me.CheckBox2.Checked = False
            Else : Me.CheckBox2.Checked = True
            End If
            Text1.Text = ""
            Me.DataGrid1.ClearSelection()
            Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            Me.DataGrid1.Focus()
            Me.DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

    End Sub

    ReadOnly vali As New Validar

    ''' <summary>
    ''' Each filter combo box gets its own adapter, data set and table, read from the whole lookup
    ''' table ordered by its display column and filled once in VisorPromociones_Load.
    ''' </summary>
    ReadOnly RubrosdbAdapter As New OleDb.OleDbDataAdapter("Select * from Rubros order by rubro", InicioCarga.dbConnection)
    ReadOnly RubrosdbDataset As New DataSet
    ReadOnly RubrosdbDatatable As New DataTable
    ReadOnly RubrosdbDataRow As DataRow
    ReadOnly MarcasdbAdapter As New OleDb.OleDbDataAdapter("Select * from Marcas order by Marca", InicioCarga.dbConnection)
    ReadOnly MarcasdbDataset As New DataSet
    ReadOnly MarcasdbDatatable As New DataTable
    ReadOnly MarcasdbDataRow As DataRow

    ReadOnly EnvasesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Envases order by Envase", InicioCarga.dbConnection)
    ReadOnly EnvasesdbDataset As New DataSet
    ReadOnly EnvasesdbDatatable As New DataTable
    ReadOnly EnvasesdbDataRow As DataRow
    ''' <summary>
    ''' DISTINCT lists each article text once in the Descripcion combo, even when several articles
    ''' share it.
    ''' </summary>
    ReadOnly DescripciondbAdapter As New OleDb.OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", InicioCarga.dbConnection)
    ReadOnly DescripciondbDataset As New DataSet
    ReadOnly DescripciondbDatatable As New DataTable
    ReadOnly DescripciondbDataRow As DataRow
    ReadOnly SeccionesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    ReadOnly SeccionesdbDataset As New DataSet
    ReadOnly SeccionesdbDatatable As New DataTable
    ReadOnly SeccionesdbDataRow As DataRow
    ''' <summary>
    ''' A second adapter on the same Secciones query. CargaCodSecciones refills it on every filtered
    ''' load to turn the chosen section name into its code.
    ''' </summary>
    ReadOnly SelSeccionesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    ReadOnly SelSeccionesdbDataset As New DataSet
    ReadOnly SelSeccionesdbDatatable As New DataTable
    ReadOnly SelSeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Text code of the section chosen in Seccion; empty means no section filter. CargaCodSecciones
    ''' sets it before CargarGrilla builds its WHERE fragment.
    ''' </summary>
    Private CodigoSeccion As String
    ''' <summary>
    ''' GenerarPromociones and BorrarPromociones assign a new command here for each row;
    ''' CargarGrilla declares a local cmd that hides this field.
    ''' </summary>
    Private cmd As New OleDb.OleDbCommand
    ''' <summary>
    ''' Sets the default end date, fills the lookup combos and then calls Carga for the unfiltered
    ''' list. The combos are bound before any filtering because CargarGrilla reads their Text.
    ''' </summary>
    Private Sub VisorPromociones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Fecha Hasta : Una semana despues de hoy 
        '-----------------------------------------------------------
        DiaHasta.Value = DateAdd(DateInterval.Day, 7, Now())

        'Muestro el Datagrid con todos los Articulos dados de alta en la Empresa
        '-----------------------------------------------------------

        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros") 'recuperar definición
        ' FillSchema only loads the table definition into the data set; Fill loads the rows into
        ' the separate table that the combo binds to.
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        Rubro.DataSource = RubrosdbDatatable
        Rubro.DisplayMember = "Rubro"
        Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Clearing Text after binding leaves the combo blank, so CargarGrilla sees no filter until
        ' the user picks or types a value.
        Rubro.Text = ""

        MarcasdbAdapter.FillSchema(MarcasdbDataset, SchemaType.Source, "Marcas") 'recuperar definición
        MarcasdbAdapter.Fill(MarcasdbDatatable)
        Marca.DataSource = MarcasdbDatatable
        Marca.DisplayMember = "Marca"
        Marca.AutoCompleteSource = AutoCompleteSource.ListItems
        Marca.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Marca.Text = ""

        '-------Envases----------------------------------
        EnvasesdbAdapter.FillSchema(EnvasesdbDataset, SchemaType.Source, "Envases") 'recuperar definición
        EnvasesdbAdapter.Fill(EnvasesdbDatatable)
        Envase.DataSource = EnvasesdbDatatable
        Envase.DisplayMember = "Envase"
        Envase.AutoCompleteSource = AutoCompleteSource.ListItems
        Envase.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Envase.Text = ""
        'Descripcion

        DescripciondbAdapter.FillSchema(DescripciondbDataset, SchemaType.Source, "Descripcion") 'recuperar definición
        DescripciondbAdapter.Fill(DescripciondbDatatable)
        Descripcion.DataSource = DescripciondbDatatable
        Descripcion.DisplayMember = "Descripcion"
        Descripcion.AutoCompleteSource = AutoCompleteSource.ListItems
        Descripcion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Descripcion.Text = ""
        '-------Secciones--------------------------------

        SeccionesdbAdapter.FillSchema(SeccionesdbDataset, SchemaType.Source, "Secciones") 'recuperar definición
        SeccionesdbAdapter.Fill(SeccionesdbDatatable)
        Seccion.DataSource = SeccionesdbDatatable
        Seccion.DisplayMember = "Seccion"
        Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
        Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Seccion.Text = ""

        Carga()
    End Sub


    ''' <summary>
    ''' Loads every article that has a row in Promociones, with no filters, into dbDataTable and
    ''' rebinds the grid. It runs on load and after promotions are saved or deleted.
    ''' </summary>
    Public Sub Carga()

        ' Clear keeps the table's columns but drops its old rows, so the Fill below does not
        ' append to the previous load.
        dbDataTable.Clear()

        'Traigo todos los productos 
        Dim daCarga As New OleDb.OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, Articulos.CodBarras, Articulos.PrecioFactura, Promociones.[Descuento] as Descuento, Promociones.[Fecha Desde] as [Fecha Desde], Promociones.[Fecha Hasta] as [Fecha Hasta], (Articulos.PrecioFactura*(1-(Promociones.[Descuento])/100)) as [Precio Final] from (((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) inner join Promociones on  (Articulos.CodBarras=Promociones.CodProducto)) order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)

        ' The query builds one text field, 'Rubro - Marca - Descripcion - Envase - Contenido
        ' Unidad', and computes Precio Final as PrecioFactura*(1-Descuento/100); for example, a
        ' price of 200 with Descuento 15 gives 200*0.85 = 170. The inner joins leave out any
        ' article with no promotion or with no matching rubro, marca, envase or unidad.
        daCarga.FillSchema(dbDataSet, SchemaType.Source, "Articulos") 'recuperar definición

        daCarga.Fill(dbDataTable)

        Me.Text = "Listado de Promociones"
        JrBtnNet1.Texto = "Listado de Promociones"

        ' ConfigGrid, called next, unbinds this, rebuilds the columns and binds the same table
        ' again.
        Me.DataGrid1.DataSource = dbDataTable

        ConfigGrid()

        ' This count feeds the label and the end-of-list test in Text1_TextChanged.
        Totalregistros = dbDataTable.Rows.Count
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

        ConfigGrid()

    End Sub
    ''' <summary>
    ''' Rebuilds DataGrid1's columns by hand and binds dbDataTable last. Because it unbinds and
    ''' clears the columns first, it can run repeatedly without duplicating columns. It also
    ''' recreates the unbound Selección column, so each call drops the user's ticks.
    ''' </summary>
    Public Sub ConfigGrid()

        Me.DataGrid1.DataSource = Nothing
        Me.DataGrid1.Columns.Clear()

        ' With AutoGenerateColumns on, binding reuses any column whose DataPropertyName matches a
        ' table field. Each of the seven fields the queries return has such a column below, so no
        ' extra columns appear.
        Me.DataGrid1.AutoGenerateColumns = True
        Me.DataGrid1.AutoResizeColumns()
        Me.DataGrid1.AutoResizeRows()
        Me.DataGrid1.ScrollBars = ScrollBars.Both 'barras de desplazamiento
        ' Each of these three assignments replaces the one before, so only the last one, a bold
        ' version of the default cell font, stays in effect.
        Me.DataGrid1.Font = New Font("Microsof Sans Serif", 12) ' fuente de datos
        Me.DataGrid1.Font = New Font(Me.DataGrid1.DefaultCellStyle.Font.Size, 12) ' tamaño fuente de datos
        Me.DataGrid1.Font = New Font(Me.DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)

        Me.DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        'Antes de hacer cualquier cosa creo todas las columnas

        '************************ Rubro - Marca - Descripcion - Envase - Contenido****************************
        Me.DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido") 'Rubro + Marca + Descripcion + Envase + Unidad*************
        ' The column is added under a different key and then renamed, so it is referred to by
        ' index 0 here; its DataPropertyName ties it to the computed Descripcion field.
        Me.DataGrid1.Columns(0).Name = "Descripcion" '<--nombre columna
        Me.DataGrid1.Columns(0).DataPropertyName = "Descripcion" '<---Nombre campo base de datos
        Me.DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Me.DataGrid1.Columns(0).Visible = True
        ' The Fill setting two lines below overrides NotSet, so this column takes the width that
        ' the fixed-width columns leave free.
        Me.DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
        Me.DataGrid1.Columns(0).ReadOnly = True
        Me.DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Me.DataGrid1.Columns.Add("CodBarras", "Código")
        Me.DataGrid1.Columns("CodBarras").Name = "CodBarras" '<--nombre columna
        Me.DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras" '<---Nombre campo base de datos
        Me.DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns("CodBarras").Visible = True
        Me.DataGrid1.Columns("CodBarras").Width = 150
        Me.DataGrid1.Columns("CodBarras").ReadOnly = True

        ' The header adds the currency text from Divisa(); the cell format is 'C' followed by D.
        Me.DataGrid1.Columns.Add("PrecioFactura", "Precio " & Divisa())
        Me.DataGrid1.Columns("PrecioFactura").Name = "PrecioFactura" '<--nombre columna
        Me.DataGrid1.Columns("PrecioFactura").DataPropertyName = "PrecioFactura" '<---Nombre campo base de datos
        Me.DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Format = "C" & D
        Me.DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns("PrecioFactura").Width = 90
        Me.DataGrid1.Columns("PrecioFactura").Visible = True
        Me.DataGrid1.Columns("PrecioFactura").ReadOnly = True

        'FechasDesde y FechasHasta

        Me.DataGrid1.Columns.Add("FechaDesde", "Fecha Desde")
        Me.DataGrid1.Columns("FechaDesde").Name = "FechaDesde" '<--nombre columna
        ' DataPropertyName must match the query alias 'Fecha Desde', space included, while the
        ' column Name has no space; the click handlers read the cell by Name.
        Me.DataGrid1.Columns("FechaDesde").DataPropertyName = "Fecha Desde" '<---Nombre campo base de datos
        ' Dates show day first, then month, then a two-digit year.
        Me.DataGrid1.Columns("FechaDesde").DefaultCellStyle.Format = "dd/MM/yy"
        Me.DataGrid1.Columns("FechaDesde").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns("FechaDesde").Width = 90
        Me.DataGrid1.Columns("FechaDesde").Visible = True
        Me.DataGrid1.Columns("FechaDesde").DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
        Me.DataGrid1.Columns("FechaDesde").ReadOnly = True

        Me.DataGrid1.Columns.Add("FechaHasta", "Fecha Hasta")
        Me.DataGrid1.Columns("FechaHasta").Name = "FechaHasta" '<--nombre columna
        Me.DataGrid1.Columns("FechaHasta").DataPropertyName = "Fecha Hasta" '<---Nombre campo base de datos
        Me.DataGrid1.Columns("FechaHasta").DefaultCellStyle.Format = "dd/MM/yy"
        Me.DataGrid1.Columns("FechaHasta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns("FechaHasta").Width = 90
        Me.DataGrid1.Columns("FechaHasta").Visible = True
        Me.DataGrid1.Columns("FechaHasta").DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
        Me.DataGrid1.Columns("FechaHasta").ReadOnly = True

        ' The Name 'Descuento %' differs from the data field 'Descuento', and the click handlers
        ' read the cell by this Name. Format '0' shows the discount as a whole number, so 7.6
        ' displays as 8.
        Me.DataGrid1.Columns.Add("Descuento %", "Descuento %")
        Me.DataGrid1.Columns("Descuento %").Name = "Descuento %" '<--nombre columna
        Me.DataGrid1.Columns("Descuento %").DataPropertyName = "Descuento" '<---Nombre campo base de datos
        Me.DataGrid1.Columns("Descuento %").DefaultCellStyle.Format = "0"
        Me.DataGrid1.Columns("Descuento %").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns("Descuento %").Width = 90
        Me.DataGrid1.Columns("Descuento %").Visible = True
        Me.DataGrid1.Columns("Descuento %").ReadOnly = True

        ' The query computes this value from price and discount; it is shown read-only and no save
        ' routine writes it back.
        Me.DataGrid1.Columns.Add("PrecioFinal", "Precio Final " & Divisa())
        Me.DataGrid1.Columns("PrecioFinal").Name = "PrecioFinal" '<--nombre columna
        Me.DataGrid1.Columns("PrecioFinal").DataPropertyName = "Precio Final" '<---Nombre campo base de datos
        Me.DataGrid1.Columns("PrecioFinal").DefaultCellStyle.Format = "C" & D
        Me.DataGrid1.Columns("PrecioFinal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns("PrecioFinal").Width = 90
        Me.DataGrid1.Columns("PrecioFinal").Visible = True
        Me.DataGrid1.Columns("PrecioFinal").ReadOnly = True

        'Agrego seleccion
        '*****************************************************
        Dim colChk As New DataGridViewCheckBoxColumn()
        ' Index 7 because seven columns, 0 to 6, were added before this one, so the check column
        ' is the eighth.
        Dim colIdx As Integer = 7
        'añado la columna
        DataGrid1.Columns.Add(colChk)
        'me aseguro de darle el nombre que quiero y el width
        DataGrid1.Columns(colIdx).Name = "Selección"
        DataGrid1.Columns(colIdx).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns(colIdx).Width = 90
        DataGrid1.Columns(colIdx).Visible = True

        Me.DataGrid1.Columns(colIdx).DefaultCellStyle.BackColor = Color.Beige

        'Posiciones de  las columnas segun DisplayIndex

        Me.DataGrid1.Columns(colIdx).DisplayIndex = 7
        ' DisplayIndex moves 'Descuento %' in front of the two date columns, which were added
        ' before it. The order shown is description, code, price, discount, from, to, final price,
        ' selection.
        Me.DataGrid1.Columns("FechaHasta").DisplayIndex = 5
        Me.DataGrid1.Columns("FechaDesde").DisplayIndex = 4
        Me.DataGrid1.Columns("PrecioFinal").DisplayIndex = 6
        Me.DataGrid1.Columns("Descuento %").DisplayIndex = 3
        Me.DataGrid1.Columns("PrecioFactura").DisplayIndex = 2
        Me.DataGrid1.Columns("CodBarras").DisplayIndex = 1
        Me.DataGrid1.Columns(0).DisplayIndex = 0
        ' Binding comes last, so the columns above exist before data arrives and the fields bind
        ' to them by DataPropertyName.
        Me.DataGrid1.DataSource = dbDataTable

    End Sub
    ''' <summary>
    ''' Same F12 and Escape handling as the form's KeyDown, but a Rows.Count check protects the
    ''' first-cell selection on an empty grid instead of On Error.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        Dim KeyCode As Short = CShort(e.KeyCode)
        If KeyCode = System.Windows.Forms.Keys.F12 Then
            Me.Close()
        End If
        If KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Text1.Text = ""
            Me.DataGrid1.ClearSelection()
            Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            Me.DataGrid1.Focus()
            If Me.DataGrid1.Rows.Count > 0 Then Me.DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus from the search box to the grid and paints the selection red so the found
    ''' row stands out. When the box is empty, the first cell is selected first.
    ''' </summary>
    Private Sub Text1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        On Error Resume Next
        If KeyAscii = 13 Then
            If Me.Text1.Text = "" Then
                Me.DataGrid1.Rows(0).Cells(0).Selected = True
            End If
            Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
            Me.DataGrid1.Focus()
        End If
        ' KeyAscii is never changed here, so every character passes through; only a NUL character
        ' is marked handled.
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub



    ''' <summary>
    ''' Incremental search: rebuilds a Like pattern from the typed words and selects the first row
    ''' whose barcode (CheckBox2) or description matches. When no row matches, it removes the last
    ''' typed character, which raises this event again with the shorter text. The box therefore
    ''' shrinks until something matches or it becomes empty, and empty text does nothing.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.TextChanged
        Dim j As Long
        Dim sep As String
        Dim si_blanco As Boolean
        ' CargarGrilla also uses Cadena for its SQL fragment, so it is reset here before each
        ' pattern is built.
        Cadena = ""
        Select Case Text1.Text
            Case ""
            Case Else

                'Elimino espacios vacios que meta el usuario
                Dim subs() As String
                ' Spaces, commas, dots, colons and tabs separate words. A run of separators yields
                ' empty strings, and the loop skips them.
                subs = Text1.Text.Split(New Char() {" "c, ","c, "."c, ":"c, ControlChars.Tab})

                ' si_blanco becomes true after the first element, so each later word gets one
                ' leading space. For example, 'coca 1.5' gives '*coca* 1* 5*' with CheckBox1
                ' ticked and 'coca* 1* 5*' without it. A leading separator makes the first element
                ' empty, so no leading '*' is added.
                si_blanco = False
                For Each sep In subs
                    If Not sep = "" Then
                        If si_blanco Then
                            Cadena = Cadena & " "
                        ElseIf Me.CheckBox1.Checked Then
                            Cadena = "*" & Cadena
                        End If
                        ' In Like, '[' opens a character list, so it is written as '[[]' to match
                        ' a literal bracket. Each word ends with '*' to accept any text after it.
                        Cadena = Cadena & sep.Replace("[", "[[]") & "*"
                    End If
                    si_blanco = True
                Next
                ' Rows are scanned in display order, so the sort set by CheckBox2_CheckedChanged
                ' decides which match is found first.
                For j = 0 To DataGrid1.RowCount - 1
                    Me.DataGrid1.ClearSelection()
                    RegistroActual = j          ' Pasa al siguiente registro 
                    If CheckBox2.Checked = True Then
                        ' Both sides are uppercased, so the match ignores case whatever Option
                        ' Compare is in force.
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

                    ' The end test runs after the match test, so a match on the last row exits
                    ' before the 'not found' message. It relies on Totalregistros equalling the
                    ' grid's row count.
                    If RegistroActual + 1 = Totalregistros Then
                        MsgBox("No se encontraron Registros", MsgBoxStyle.Information)
                        Me.DataGrid1.ClearSelection()
                        Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
                        Me.DataGrid1.Focus()
                        Me.DataGrid1.Rows(0).Cells(0).Selected = True
                        ' Removing the last character raises TextChanged again. For example,
                        ' typing 'cocx' when only 'coca' rows exist shows the message, leaves
                        ' 'coc' in the box, and selects the first row matching 'coc*'.
                        Text1.Text = Text1.Text.Remove(Text1.Text.Length - 1)
                        Text1.SelectionStart = Text1.Text.Length
                        Text1.Focus()
                    End If

                Next


                ' RegistroActual now holds the index of the matched row, or the last index when
                ' nothing matched.
                If Totalregistros = 0 Then RegistroActual = -1
                JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

        End Select

    End Sub

    Private Sub DataGrid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same label update as DataGrid1_CellEnter1, which is the handler that carries the Handles
    ''' clause.
    ''' </summary>
    Private Sub DataGrid1_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        RegistroActual = Me.DataGrid1.CurrentRow.Index
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
    End Sub

    Private Sub DataGrid1_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)

        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")
    End Sub

    Private Sub DataGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    'Seleccionar el proveedor
    '----------------------------------------------------------------------------------------
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' sel is 9 while ItemSel is shown and goes back to 0 afterwards; the label printing uses
        ' this same field as its counter and resets it before each job.
        sel = 9
        ItemSel.ShowDialog()
        ' The dialog is disposed after it closes, so the next click opens a new ItemSel instance.
        ItemSel.Dispose()
        ' When Salida is true, NroItem becomes the supplier filter, and CargarGrilla reads it as a
        ' number with Val.
        If Salida Then
            Proveedor.Text = NroItem
        End If
        sel = 0
    End Sub




    ''' <summary>
    ''' Clears every filter box and reloads, so the list shows all promoted articles again.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Rubro.Text = ""
        Me.Marca.Text = ""
        Me.Envase.Text = ""
        Me.Proveedor.Text = ""
        Me.Descripcion.Text = ""
        Me.Seccion.Text = ""
        CargarGrilla()
    End Sub
    ''' <summary>
    ''' Reloads with the filters as they currently stand.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Reloads the list with the filter controls applied. Under On Error Resume Next a failing step
    ''' is skipped and MOk is still reached; a failing query shows its error.
    ''' </summary>
    Public Sub CargarGrilla()
        On Error Resume Next

        ' ConfigGrid runs first, so the Selección column is rebuilt empty before the new rows are
        ' bound.
        ConfigGrid()
        CambiarCursor()
        'Secciones------------------------------------ 
        CargaCodSecciones()
        ' Builds the filter fragment: section and supplier codes go in as numbers through Val, and
        ' the text filters as '?' placeholders. For example, Marca 'X' with Proveedor '12' gives '
        ' and Marca = ? and CodProveedor = 12' plus one parameter.
        Cadena = IIf(CodigoSeccion = "", "", " and CodSeccion = " & Val(CodigoSeccion) & "") + IIf(Rubro.Text = "", "", " and Rubro = ?") + IIf(Marca.Text = "", "", " and Marca = ?") + IIf(Envase.Text = "", "", " and Envase = ?") + IIf(Proveedor.Text = "", "", " and CodProveedor = " & Val(Proveedor.Text) & "") + IIf(Descripcion.Text = "", "", " and Articulos.Descripcion = ?")
        '------------------------------------------------------
        Dim cmd As New OleDb.OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, Articulos.CodBarras, Articulos.PrecioFactura , Promociones.[Descuento] as Descuento, Promociones.[Fecha Desde] as [Fecha Desde], Promociones.[Fecha Hasta] as [Fecha Hasta], (Articulos.PrecioFactura*(1-(Promociones.[Descuento])/100)) as [Precio Final] from (((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo))  inner join Promociones on (Articulos.CodBarras=Promociones.CodProducto)) where rubro >= '' " & Cadena & " order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection)
        ' OleDb matches '?' placeholders by position, not by name, so parameters are added in the
        ' order their fragments appear: Rubro, Marca, Envase, Descripcion. Only filters that
        ' produced a placeholder add a parameter.
        If Rubro.Text <> "" Then cmd.Parameters.AddWithValue("@Rubro", Rubro.Text)
        If Marca.Text <> "" Then cmd.Parameters.AddWithValue("@Marca", Marca.Text)
        If Envase.Text <> "" Then cmd.Parameters.AddWithValue("@Envase", Envase.Text)
        If Descripcion.Text <> "" Then cmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)

        ' The query's 'where rubro >= ''' gives every filter fragment a clause to follow, so each
        ' fragment can start with ' and '.
        dbDataTable.Clear()
        ' Err is cleared just before the fill, so the message below reports only a failure of the
        ' query itself.
        Err.Clear()
        dbAdapter.SelectCommand = cmd
        dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos") 'recuperar definición
        dbAdapter.Fill(dbDataTable)
        If Err.Number <> 0 Then MsgBox(Err.Description)
        DataGrid1.DataSource = dbDataTable


        ' The count comes from the filtered table and drives both the label and the end-of-list
        ' test in the search.
        Totalregistros = dbDataTable.Rows.Count
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

        MOk()

    End Sub

    Private Sub JrBtnNet17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet17.Click


    End Sub

    Private Sub Proveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Proveedor.TextChanged

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub JrBtnNet14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet14.Click

    End Sub

    ''' <summary>
    ''' Clears the search and sorts the grid by barcode or by description to match the search
    ''' column, so Text1_TextChanged finds matches in that column's order.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        On Error Resume Next
        Text1.Text = ""
        Me.DataGrid1.ClearSelection()
        Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
        Me.DataGrid1.Focus()
        Me.DataGrid1.Rows(0).Cells(0).Selected = True

        If CheckBox2.Checked = True Then
            Me.DataGrid1.Sort(Me.DataGrid1.Columns("CodBarras"), ComponentModel.ListSortDirection.Ascending)
        Else
            Me.DataGrid1.Sort(Me.DataGrid1.Columns("Descripcion"), ComponentModel.ListSortDirection.Ascending)

        End If
        Text1.Focus()
    End Sub

    ''' <summary>
    ''' Changing the global-search mode resets the search box and the selection; the new mode
    ''' applies to the next text typed.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        On Error Resume Next
        Text1.Text = ""
        Me.DataGrid1.ClearSelection()
        Me.DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
        Me.DataGrid1.Focus()
        Me.DataGrid1.Rows(0).Cells(0).Selected = True
        Text1.Focus()
    End Sub
    'Imprimir precios
    Dim linea_actual As Integer = 0
    ''' <summary>
    ''' PrintPage runs once per page, so the print position lives in fields. linea_actual is the
    ''' current line in font-height units; linea_producto is the top of the label block, or the next
    ''' row index for the list; pagina counts pages. Each print start resets them.
    ''' </summary>
    Dim linea_producto As Integer = 0
    Dim pagina As Integer = 1

    ''' <summary>
    ''' For the label print, i is the next grid row and j the label column, 0 to 2; both carry over
    ''' to the next page.
    ''' </summary>
    Dim i As Integer = 0
    Dim j As Integer = 0
    Dim sel As Integer = 0
    ''' <summary>
    ''' Copies of the list printed so far. ImprimirListas_PrintPage repeats the list until this
    ''' reaches PrinterSettings.Copies and then sets it back to 1.
    ''' </summary>
    Dim Copias As Integer = 1


    ''' <summary>
    ''' Prints price labels three across, at x = 50, 300 and 550, for rows whose Imprimir cell is
    ''' true. Each label stacks rubro-marca, the description over up to two lines, envase-contenido,
    ''' the price in large type and the code. Each row of labels moves down 10 lines, and after 21
    ''' labels a new page is requested.
    ''' </summary>
    Private Sub ImprimirPrecioArticulos_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirPrecioArticulos.PrintPage
        Dim Fuentechica As New Font("arial", 10, FontStyle.Bold)
        Dim Fuentegrande As New Font("arial", 24, FontStyle.Bold)
        ' Line height of the small font in drawing units; every vertical position below is a
        ' multiple of it.
        Dim linealetra As Integer = Fuentechica.GetHeight(e.Graphics)
        Dim linealetragrande As Integer = Fuentegrande.GetHeight(e.Graphics)
        Dim strArticulo As String()
        Dim fila As Long

        ' The loop variable is never used as an index; i is, which lets the next page resume at
        ' the row where this one stopped.
        For fila = i To DataGrid1.RowCount - 1
            Do While j <= 2
                ' Running past the last row ends the job, because HasMorePages stays false.
                If i > DataGrid1.RowCount - 1 Then Exit Sub
                If CBool(DataGrid1.Rows(i).Cells("Imprimir").Value) Then


                    ' Splitting on '-' gives rubro, marca, description, envase and contenido at
                    ' positions 0 to 4 when none of those parts contains a dash itself.
                    strArticulo = DataGrid1.Rows(i).Cells("Descripcion").Value.ToString.Split(New Char() {"-"c})

                    'imprimir

                    'Descripcion

                    linea_actual = linea_actual + 1
                    e.Graphics.DrawString(Mid(strArticulo(0) & "-" & strArticulo(1), 1, 34), Fuentechica, Brushes.Black, 50 + j * 250, linealetra * linea_actual)

                    linea_actual = linea_actual + 1
                    e.Graphics.DrawString(Mid(strArticulo(2), 1, 34), Fuentechica, Brushes.Black, 50 + j * 250, linealetra * linea_actual)

                    linea_actual = linea_actual + 1
                    ' Mid from position 35 for up to 68 characters prints the rest of a long
                    ' description, and the line advances only when that rest is not empty. For
                    ' example, a 40-character description puts characters 35 to 40 on the second
                    ' line.
                    e.Graphics.DrawString(Mid(strArticulo(2), 35, 68), Fuentechica, Brushes.Black, 50 + j * 250, linealetra * linea_actual)

                    If Mid(strArticulo(2), 35, 68) <> "" Then
                        linea_actual = linea_actual + 1
                    End If


                    e.Graphics.DrawString(Mid(strArticulo(3) & "-" & strArticulo(4), 1, 34), Fuentechica, Brushes.Black, 50 + j * 250, linealetra * linea_actual)

                    'Precio Venta
                    linea_actual = linea_actual + 1
                    ' The large price is raised by a sixth of its own line height so it sits
                    ' closer to the text above; the value printed is PrecioFactura.
                    e.Graphics.DrawString(Format((DataGrid1.Rows(i).Cells("PrecioFactura").Value), "C" & D), Fuentegrande, Brushes.Black, 50 + (j * 250), (linealetra * linea_actual) - (linealetragrande / 6))
                    'Codigo Articulo

                    linea_actual = linea_actual + 2
                    e.Graphics.DrawString(Mid("Cod." & DataGrid1.Rows(i).Cells("codbarras").Value.ToString, 1, 15), Fuentechica, Brushes.Black, 50 + (j * 250), linealetra * linea_actual)

                    ' Going back to linea_producto puts the next label in the same row at the top
                    ' of the block.
                    linea_actual = linea_producto

                    sel = sel + 1
                    j = j + 1

                End If
                i = i + 1

            Loop
            ' The inner loop only ends with j = 3 or by leaving the sub, so this starts the next
            ' row of labels at column 0.
            If j >= 2 Then j = 0
            If i > DataGrid1.RowCount - 1 Then Exit Sub
            ' sel counts labels on the page as 3, 6 and so on up to 21 after each row. At 21,
            ' which is seven rows of three, the lines reset and another page is requested;
            ' otherwise the next row starts 10 lines lower.
            If sel > 20 Then
                sel = 0
                pagina = pagina + 1
                linea_actual = 0
                linea_producto = 0
                e.HasMorePages = True
                Exit For
            Else
                linea_producto = linea_producto + 10
                linea_actual = linea_producto
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the print dialog and, on OK, resets the print state and prints the labels; cancelling
    ''' prints nothing.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True


        PrintDialog1.Document = ImprimirPrecioArticulos


        PrintDialog1.PrinterSettings = ImprimirPrecioArticulos.PrinterSettings

        Dim DialogResult As DialogResult
        DialogResult = PrintDialog1.ShowDialog()
        If DialogResult = Windows.Forms.DialogResult.OK Then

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
        Else
            Exit Sub

        End If


    End Sub
    ''' <summary>
    ''' Finds the code of the section named in Seccion, ignoring case, so 'bebidas' matches a row
    ''' 'Bebidas' and takes its Codigo. Empty text, or a name with no match, leaves CodigoSeccion
    ''' empty, and no section filter is applied.
    ''' </summary>
    Public Sub CargaCodSecciones()
        On Error GoTo Err_CargaSecciones_Click

        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If
        ' The table is refilled on every call, so the lookup uses the Secciones rows as they are
        ' at that moment.
        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)

        Dim F As Long
        For F = 0 To SelSeccionesdbDatatable.Rows.Count - 1
            With SelSeccionesdbDatatable.Rows
                If UCase(SelSeccionesdbDatatable.Rows(F)("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(F)("Codigo").ToString
                    Exit For
                Else
                    CodigoSeccion = ""
                End If
            End With
        Next


        Exit Sub

Err_CargaSecciones_Click:
        MsgBox([Err].Description)

    End Sub
    ''' <summary>
    ''' Resets the print state and opens the label preview, which draws its pages through
    ''' ImprimirPrecioArticulos_PrintPage.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            linea_actual = 0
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

    ''' <summary>
    ''' Ticks Selección on every grid row, so the next save or delete acts on all listed articles.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Long
        For i = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(i).Cells("Selección").Value = True
        Next
    End Sub


    ''' <summary>
    ''' Unticks Selección on every grid row.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Long
        For i = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(i).Cells("Selección").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Prints a list of description, code and price, one line per row whose Imprimir cell is true.
    ''' The header (logo or program name, title and column titles) is redrawn on every page. A page
    ''' ends at the bottom margin, and after the last row the whole list starts over until Copias
    ''' reaches the copy count.
    ''' </summary>
    Private Sub ImprimirListas_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirListas.PrintPage
        Dim Fuentechica As New Font("arial", 14, FontStyle.Regular)
        Dim Fuentegrande As New Font("arial", 16, FontStyle.Bold)
        Dim linealetra As Integer = Fuentechica.GetHeight(e.Graphics)

        'logo-----------------------------------------
        If (My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Or (Not My.Settings.SeleccionLogo And Not My.Settings.Logo = "")) Then
            If My.Settings.SeleccionLogo Then
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    Dim imgLogo As Image = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    Dim iYLogo As Integer = 10
                    Dim iXLogo As Integer = 10
                    ' In this overload the last two arguments are width and height, so the logo is
                    ' drawn 175 by 63 at (10, 10).
                    e.Graphics.DrawImage(imgLogo, iXLogo, iYLogo, iXLogo + 165, iYLogo + 53)
                End If
            Else
                If Not IsNothing(My.Settings.Logo) And Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then 'fuente

                    Dim pincel As System.Drawing.Brush = New SolidBrush(My.Settings.ColorLogoFore)
                    e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, pincel, 10, 10)

                End If
            End If
            linea_actual = linea_actual + 5
        Else
            linea_actual = linea_actual + 1
            e.Graphics.DrawString(NOMBREPrograma, Fuentegrande, Brushes.Black, 5, linealetra * linea_actual)
            linea_actual = linea_actual + 1
            linea_actual = linea_actual + 1
        End If

        e.Graphics.DrawString("   Listado de Precios", Fuentegrande, Brushes.Black, 0, linealetra * linea_actual)
        linea_actual = linea_actual + 1
        linea_actual = linea_actual + 1
        e.Graphics.DrawString("Descripción", Fuentechica, Brushes.Black, 10, linealetra * linea_actual)
        e.Graphics.DrawString("código", Fuentechica, Brushes.Black, 700, linealetra * linea_actual)
        e.Graphics.DrawString("Precio " & Divisa(), Fuentechica, Brushes.Black, 904, linealetra * linea_actual)

        'Detalle de Articulos
        linea_actual = linea_actual + 1
        Dim fila As Long
        ' Starts at linea_producto, which holds the position reached on the previous page.
        For fila = linea_producto To DataGrid1.RowCount - 1
            If CBool(DataGrid1.Rows(fila).Cells("Imprimir").Value) Then
                'Descripcion
                e.Graphics.DrawString(Mid(DataGrid1.Rows(fila).Cells("Descripcion").Value.ToString, 1, 75), Fuentechica, Brushes.Black, 10, linealetra * linea_actual)
                'codigo
                e.Graphics.DrawString(Mid(DataGrid1.Rows(fila).Cells("codbarras").Value.ToString, 1, 15), Fuentechica, Brushes.Black, 700, linealetra * linea_actual)
                'Precio Venta
                e.Graphics.DrawString(Format((DataGrid1.Rows(fila).Cells("PrecioFactura").Value), "C" & D), Fuentechica, Brushes.Black, 904, linealetra * linea_actual)


                linea_actual = linea_actual + 1
                linea_producto = linea_producto + 1

            End If
            ' Page-break test: with a 22-unit line and a margin bottom of 750, the page breaks
            ' when linea_actual reaches 35, since 34*22 = 748 and 35*22 = 770.
            If (linea_actual * linealetra) >= e.MarginBounds.Bottom Then
                pagina = pagina + 1
                linea_actual = 0
                'con esta propiedad llamamos a la impresion de la siguiente hoja
                e.HasMorePages = True
                Exit For
            ElseIf linea_producto > DataGrid1.RowCount - 1 Then
                e.HasMorePages = False
                linea_actual = 0
                Exit For
            End If
        Next
        ' Repeats the list for each extra copy. With Copies 2, the first pass sets Copias to 2 and
        ' starts over; the second pass ends the job and resets Copias to 1.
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

    ''' <summary>
    ''' Resets the print state and previews the list in landscape.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        linea_actual = 0
        linea_producto = 0
        pagina = 1

        i = 0
        j = 0
        sel = 0

        ImprimirListas.DefaultPageSettings.Landscape = True 'Horizontal 
        PrintPreviewDialog2.Document = ImprimirListas
        PrintPreviewDialog2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Once the dialog is confirmed, resets the print state and prints the list in landscape with
    ''' the dialog's printer settings.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintDialog2.AllowSomePages = True
        PrintDialog2.ShowHelp = True


        PrintDialog2.Document = ImprimirListas


        PrintDialog2.PrinterSettings = ImprimirListas.PrinterSettings

        Dim DialogResult As DialogResult
        DialogResult = PrintDialog2.ShowDialog()
        If DialogResult = Windows.Forms.DialogResult.OK Then

            linea_actual = 0
            linea_producto = 0
            pagina = 1

            i = 0
            j = 0
            sel = 0

            ImprimirListas.DefaultPageSettings.Landscape = True 'Horizontal

            ImprimirListas.PrinterSettings.PrinterName = My.Settings.Impresora

            ImprimirListas.PrinterSettings = PrintDialog2.PrinterSettings

            ImprimirListas.Print()
        End If
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        GenerarPromociones()
    End Sub
    ''' <summary>
    ''' Saves the discount in Descuento and the DiaDesde to DiaHasta range for every ticked row. An
    ''' existing promotion for the barcode is updated; otherwise a new one is inserted. Nothing is
    ''' written when the grid is empty or Descuento is blank. The list is then reloaded through
    ''' Carga, which also clears the ticks.
    ''' </summary>
    Public Sub GenerarPromociones()
        Dim Rpta As Byte
        Dim Editados As Integer = 0
        Rpta = MsgBox("Se guardarán las promociones según la selección, el porcentaje y las fechas dadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If Rpta = MsgBoxResult.No Then Exit Sub
        Try

            If Me.DataGrid1.Rows.Count > 0 AndAlso Not Descuento.Text = "" Then
                ' The connection opens once for the whole loop, and BuscarPromocion fills through
                ' the same open connection for each ticked row.
                dbConnection.Open()
                Dim i As Integer
                For i = 0 To Me.DataGrid1.Rows.Count - 1
                    ' Each row gets a new command, so parameters from earlier rows do not carry
                    ' over.
                    cmd = New OleDb.OleDbCommand
                    cmd.CommandType = CommandType.Text

                    cmd.Connection = dbConnection
                    RegistroActual = i

                    ' An unbound check cell that was never ticked holds no value, which compares
                    ' as not True, so only ticked rows are written.
                    If Me.DataGrid1.Rows(i).Cells("Selección").Value = True Then
                        Editados = Editados + 1

                        'Verificamos existencia del articulo
                        If BuscarPromocion(Me.DataGrid1.Rows(i).Cells("CodBarras").Value) = True Then
                            ' Parameters are added in the order of the '?' marks because OleDb
                            ' binds them by position; their names are only labels.
                            cmd.CommandText = "UPDATE Promociones SET Precio=?, [Descuento]=?, [Fecha Desde]=?, [Fecha Hasta]=? WHERE CodProducto=? "
                            cmd.Parameters.Add("@Precio", OleDb.OleDbType.Currency).Value = Me.DataGrid1.Rows(i).Cells("PrecioFactura").Value
                            ' CSng fails on non-numeric text. The Catch then closes the connection
                            ' and shows the message, and rows written before that point stay
                            ' written.
                            cmd.Parameters.Add("@Descuento %", OleDb.OleDbType.Single).Value = CSng(Descuento.Text)
                            cmd.Parameters.Add("@Fecha Desde", OleDb.OleDbType.Date).Value = DiaDesde.Value
                            cmd.Parameters.Add("@Fecha Hasta", OleDb.OleDbType.Date).Value = DiaHasta.Value
                            cmd.Parameters.Add("@CodProducto", OleDb.OleDbType.WChar, 13).Value = Me.DataGrid1.Rows(i).Cells("CodBarras").Value
                        Else
                            ' The stored price is PrecioFactura at save time; the next load
                            ' computes the final price from it and the discount.
                            cmd.CommandText = "INSERT INTO Promociones (CodProducto, Descripcion, Precio, [Descuento], [Fecha Desde], [Fecha Hasta]) VALUES (?, ?, ?, ?, ?, ?)"
                            cmd.Parameters.Add("@CodProducto", OleDb.OleDbType.WChar, 13).Value = Me.DataGrid1.Rows(i).Cells("CodBarras").Value
                            cmd.Parameters.Add("@Descripcion", OleDb.OleDbType.WChar, 100).Value = Me.DataGrid1.Rows(i).Cells("Descripcion").Value
                            cmd.Parameters.Add("@Precio", OleDb.OleDbType.Currency).Value = Me.DataGrid1.Rows(i).Cells("PrecioFactura").Value
                            cmd.Parameters.Add("@Descuento", OleDb.OleDbType.Single).Value = CSng(Descuento.Text)
                            cmd.Parameters.Add("@Fecha Desde", OleDb.OleDbType.Date).Value = DiaDesde.Value
                            cmd.Parameters.Add("@Fecha Hasta", OleDb.OleDbType.Date).Value = DiaHasta.Value
                        End If


                        cmd.ExecuteNonQuery()
                    End If


                    If Totalregistros = 0 Then RegistroActual = -1
                    JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

                Next
                dbConnection.Close()
            End If
            If Editados = 0 Then
                Call msgAviso("¡No se han seleccionado Promociones!")
            End If
            ' Editados counts ticked rows, so three ticked rows give 'Se han Editado 3
            ' Promociones'.
            Call msgAviso("Se han Editado " & Editados & " Promociones")
            DoEvents()
            RegistroActual = 0
            dbDataTable.Clear()
            ' Carga reloads every promotion without the current filters and, through ConfigGrid,
            ' drops the Selección ticks.
            Carga()


            DataGrid1.DataSource = dbDataTable
            DataGrid1.Refresh()
            dbConnection.Close()
        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when Promociones holds at least one row for the barcode. It uses the shared
    ''' connection, and the adapter leaves it open when the caller opened it. On an error it shows
    ''' the message and returns False, which sends GenerarPromociones down the insert path.
    ''' </summary>
    Public Function BuscarPromocion(ByVal CodBarras As String) As Boolean
        Try
            CambiarCursor()
            Dim dbAdapter As OleDb.OleDbDataAdapter
            Dim dbDatatable As New DataTable

            dbAdapter = New OleDb.OleDbDataAdapter("Select * from  Promociones where [CodProducto]=?", dbConnection)

            dbAdapter.SelectCommand.Parameters.Add("@CodProducto", OleDb.OleDbType.WChar, 13).Value = CodBarras
            dbDatatable.Clear()

            dbAdapter.Fill(dbDatatable)

            If dbDatatable.Rows.Count > 0 Then
                BuscarPromocion = True
            Else
                BuscarPromocion = False
            End If
            ' MOk follows CambiarCursor on both the success and the error path.
            MOk()
        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Copies the clicked row's discount and dates into the editing controls, so a save reapplies
    ''' them unless the user changes them. The cells are read by the column Names 'Descuento %',
    ''' 'FechaDesde' and 'FechaHasta'.
    ''' </summary>
    Private Sub DataGrid1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        If Me.DataGrid1.CurrentRow Is Nothing Then Exit Sub
        Descuento.Text = Me.DataGrid1.CurrentRow.Cells("Descuento %").Value.ToString
        DiaDesde.Value = CDate(Me.DataGrid1.CurrentRow.Cells("FechaDesde").Value.ToString)
        DiaHasta.Value = CDate(Me.DataGrid1.CurrentRow.Cells("FechaHasta").Value.ToString)
    End Sub

    ''' <summary>
    ''' Same copy as DataGrid1_CellClick, raised when a cell's content, such as the Selección check
    ''' box, is clicked.
    ''' </summary>
    Private Sub DataGrid1_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick
        If Me.DataGrid1.CurrentRow Is Nothing Then Exit Sub
        Descuento.Text = Me.DataGrid1.CurrentRow.Cells("Descuento %").Value.ToString
        DiaDesde.Value = CDate(Me.DataGrid1.CurrentRow.Cells("FechaDesde").Value.ToString)
        DiaHasta.Value = CDate(Me.DataGrid1.CurrentRow.Cells("FechaHasta").Value.ToString)
    End Sub
    ''' <summary>
    ''' Deletes the Promociones row for every ticked barcode, counts them and reloads the unfiltered
    ''' list through Carga. Unlike GenerarPromociones it also runs on an empty grid, where it only
    ''' reports that nothing was selected.
    ''' </summary>
    Public Sub BorrarPromociones()
        Dim Rpta As Byte
        Dim Editados As Integer = 0
        Rpta = MsgBox("Se Eliminarán las promociones seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If Rpta = MsgBoxResult.No Then Exit Sub
        Try

            dbConnection.Open()
            Dim i As Integer
            For i = 0 To Me.DataGrid1.Rows.Count - 1
                cmd = New OleDb.OleDbCommand
                cmd.CommandType = CommandType.Text

                cmd.Connection = dbConnection
                RegistroActual = i

                If Me.DataGrid1.Rows(i).Cells("Selección").Value = True Then
                    Editados = Editados + 1

                    ' Only the Promociones rows go; the articles remain, and they drop out of the
                    ' reloaded list because Carga's inner join needs a promotion.
                    cmd.CommandText = "DELETE Promociones.* FROM Promociones WHERE CodProducto=? "
                    cmd.Parameters.Add("@CodProducto", OleDb.OleDbType.WChar, 13).Value = Me.DataGrid1.Rows(i).Cells("CodBarras").Value

                    cmd.ExecuteNonQuery()
                End If

                If Totalregistros = 0 Then RegistroActual = -1
                JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

            Next
            If Editados = 0 Then
                Call msgAviso("¡No se han seleccionado Promociones!")
            Else
                Call msgAviso("Se han Eliminado " & Editados & " Promociones")
            End If
            RegistroActual = 0
            dbDataTable.Clear()
            Carga()


            DataGrid1.DataSource = dbDataTable
            DataGrid1.Refresh()
            dbConnection.Close()
        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The delete button hands over to BorrarPromociones, which asks for confirmation first.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        BorrarPromociones()
    End Sub

    ''' <summary>
    ''' Keeps the label on the current row; entering the third of ten rows shows 'Registro: 3 de
    ''' 10'.
    ''' </summary>
    Private Sub DataGrid1_CellEnter1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter
        RegistroActual = Me.DataGrid1.CurrentRow.Index
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
    End Sub

    ''' <summary>
    ''' Any grid data error shows a message, and SendKeys then sends Ctrl+Z to the active window.
    ''' </summary>
    Private Sub DataGrid1_DataError1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid1.DataError
        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")
    End Sub
End Class
