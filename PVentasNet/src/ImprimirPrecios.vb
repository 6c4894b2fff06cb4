' Windows form that lists articles with their price from one of three price lists, narrows the
' list by section, rubro, marca, envase, provider or description, finds a row as the user types,
' and prints the ticked rows as shelf labels, a priced list or a picture catalogue. CargarGrilla
' builds one OleDb query from the filter boxes and fills dbDataTable, which ConfigGrid's five
' fixed columns display, and the unbound Imprimir tick column decides which rows each printout
' includes. Each printout is a PrintDocument whose PrintPage handler is called once per page, so
' its position (i, j and Sel for labels; linea, fila, Seleccion, nroPagina and Copias for the list
' and catalogue) is kept in form fields between calls. The buttons that start a print or preview
' set the label counters to 0 first, and the list and catalogue routines set their own counters
' back when they reach the last row.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Security.Permissions
Public Class ImprimirPrecios
    Sub New()
        MyBase.New()
        ' Llamada necesaria por el diseñador.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Adapter and table behind the grid. CargarGrilla gives the adapter a new SelectCommand and
    ''' clears and refills this same dbDataTable each time, so DataGrid1 stays bound to one table
    ''' object across reloads.
    ''' </summary>
    Private dbAdapter As New OleDbDataAdapter
    Private dbDataSet As New DataSet
    Private dbDataTable As New DataTable
    ''' <summary>
    ''' Row count of the last CargarGrilla result; the search loop and the "Registro" label compare
    ''' against this value, not against DataGrid1.RowCount.
    ''' </summary>
    Private Totalregistros As Long
    ''' <summary>
    ''' Zero-based index of the row the search or the cell cursor is on; it is set to -1 when there
    ''' are no rows, so the label reads "Registro: 0 de 0".
    ''' </summary>
    Private RegistroActual As Long

    Private vali As New Validar

    ''' <summary>
    ''' Each of the next five adapter, dataset and table groups feeds one filter combo box in
    ''' ImprimirPrecios_Load, each query sorted on the column the combo displays.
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
    ''' Distinct descriptions, so an article name shared by several brands or sizes appears only
    ''' once in the Descripcion combo.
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
    ''' Same query as SeccionesdbAdapter but filling its own table, which CargaCodSecciones clears
    ''' and refills on every reload without touching the list bound to the Seccion combo.
    ''' </summary>
    Dim SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Dim SelSeccionesdbDataset As New DataSet
    Dim SelSeccionesdbDatatable As New DataTable
    Dim SelSeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Section code that CargaCodSecciones matches from Seccion.Text; an empty string means
    ''' CargarGrilla adds no section condition.
    ''' </summary>
    Dim CodigoSeccion As String
    Dim cmd As New OleDbCommand

    ''' <summary>
    ''' Form-level shortcuts: F12 closes, Escape empties the search box and returns to the first
    ''' row, and F1 and F2 flip the two search-mode boxes. On Error Resume Next lets the Rows(0)
    ''' calls pass without a message when the grid has no rows.
    ''' </summary>
    Private Sub ImprimirPrecios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyAscii As Short = CShort(e.KeyCode)
        Dim Shift As Short = CShort(e.KeyData \ &H10000)
        On Error Resume Next
        If KeyAscii = Keys.F12 Then 'presionó F12 = Salir
            Me.Close()
        End If

        If KeyAscii = Keys.Escape Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            ' Selecting the first cell after ClearSelection gives the grid a visible starting
            ' point again, and the focus ends in Text1 so typing goes straight back into the
            ' search.
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

        If KeyAscii = Keys.F1 Then
            ' F1 switches the search between matching from the start of the text and matching
            ' anywhere in it (see Text1_TextChanged); the flip also raises
            ' CheckBox1_CheckedChanged.
            If CheckBox1.Checked Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

        If KeyAscii = Keys.F2 Then
            ' F2 switches the search between the Descripcion and CodBarras columns; the flip
            ' raises CheckBox2_CheckedChanged, which re-sorts the grid on the chosen column.
            If CheckBox2.Checked Then
                CheckBox2.Checked = False
            Else
                CheckBox2.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Fills the five lookup combos, then lays out and loads the grid. Each combo gets its whole
    ''' table as DataSource, with SuggestAppend autocomplete over its own list items.
    ''' </summary>
    Private Sub ImprimirPrecios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        Rubro.DataSource = RubrosdbDatatable
        Rubro.DisplayMember = "Rubro"
        Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Binding selects the first list row, which puts its text in the box; clearing Text leaves
        ' the filter empty, and CargarGrilla adds a condition only for boxes that are not empty.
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

        Me.Text = "Imprimir etiquetas, Listas y catálogos de Precios"
        JrBtnNet1.Texto = "Imprimir etiquetas, Listas y catálogos de Precios"

        ' ConfigGrid lays out the columns; CargarGrilla then binds the table to them.
        ConfigGrid()
        CargarGrilla()
    End Sub


    ''' <summary>
    ''' Replaces the grid columns with five fixed ones (0 description, 1 code, 2 price, 3 tick box,
    ''' 4 picture), bound by DataPropertyName to the query columns.
    ''' </summary>
    Sub ConfigGrid()
        DataGrid1.Columns.Clear()
        ' With automatic columns off, binding dbDataTable adds no columns of its own; only query
        ' columns named by a DataPropertyName below are shown.
        DataGrid1.AutoGenerateColumns = False
        DataGrid1.ScrollBars = ScrollBars.Both
        DataGrid1.Font = New Font("Microsof Sans Serif", 12)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font.Size, 12)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)
        DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
        ' The column is added under the name Decripcion and renamed at once to Descripcion, the
        ' name the search, sort and print code use to reach it.
        DataGrid1.Columns(0).Name = "Descripcion"
        DataGrid1.Columns(0).DataPropertyName = "Descripcion"
        DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGrid1.Columns(0).Visible = True
        DataGrid1.Columns(0).ReadOnly = True

        ' Fill makes the description column take whatever width the other columns leave.
        DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        DataGrid1.Columns.Add("CodBarras", "Código")
        DataGrid1.Columns("CodBarras").Name = "CodBarras"
        DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
        DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("CodBarras").Visible = True
        DataGrid1.Columns("CodBarras").Width = 150
        DataGrid1.Columns("CodBarras").ReadOnly = True

        ' The header takes Lista and Divisa as they are when ConfigGrid runs; ConfigGrid2 rewrites
        ' it after a reload has changed Lista.
        DataGrid1.Columns.Add("PrecioFactura", "Precios Lista " & Lista & " " & Divisa)
        DataGrid1.Columns("PrecioFactura").Name = "PrecioFactura"
        DataGrid1.Columns("PrecioFactura").DataPropertyName = "PrecioFactura"
        ' Standard currency format with D appended as the precision specifier, the same pattern
        ' the printouts pass to Format, so screen and paper show prices alike.
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Format = "C" & D
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("PrecioFactura").Visible = True
        DataGrid1.Columns("PrecioFactura").ReadOnly = True

        ' Unbound tick column: with no DataPropertyName its values live only in the grid cells,
        ' never in dbDataTable. A cell nobody has ticked holds Nothing, which the print code reads
        ' as False.
        Dim chk As New DataGridViewCheckBoxColumn()
        DataGrid1.Columns.Add(chk)
        DataGrid1.Columns(3).Name = "Imprimir"
        DataGrid1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns(3).Visible = True
        DataGrid1.Columns(3).DefaultCellStyle.BackColor = Color.Beige
        ' The picture column has to stay at index 4, because DataGrid1_CellFormatting and
        ' ExportarAExcel_Click reach it by that number.
        DataGrid1.Columns.Add(New DataGridViewImageColumn With {.Name = "Imagen", .HeaderText = "Imagen", .DataPropertyName = "Imagen"})

        DataGrid1.Columns(0).DisplayIndex = 0
        DataGrid1.Columns(1).DisplayIndex = 1
        DataGrid1.Columns(2).DisplayIndex = 2
        DataGrid1.Columns(3).DisplayIndex = 3
        ' Only the last DisplayIndex given to column 3 counts, so the tick box shows between code
        ' and price while keeping index 3 for the code that addresses it by number.
        DataGrid1.Columns(3).DisplayIndex = 2
    End Sub
    ''' <summary>
    ''' Only the price header is refreshed, since CargarGrilla may have changed Lista; the column
    ''' stays bound to the PrecioFactura alias, whichever list that alias reads.
    ''' </summary>
    Sub ConfigGrid2()
        DataGrid1.Columns("PrecioFactura").HeaderText = "Precios Lista " & Lista & " " & Divisa
    End Sub

    ''' <summary>
    ''' Repeats the form's F12 and Escape handling for when the search box has the focus; here the
    ''' selection of the first row is guarded by RowCount instead of by On Error.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        Dim KeyAscii As Short = CShort(e.KeyCode)
        Dim Shift As Short = CShort(e.KeyData \ &H10000)
        If KeyAscii = Keys.F12 Then 'presionó F12 = Salir
            Me.Close()
        End If
        If KeyAscii = Keys.Escape Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter hands the keys to the grid: an empty search first selects row 0, and the selection
    ''' turns red until Escape or one of the check boxes sets it back to Highlight.
    ''' </summary>
    Private Sub Text1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Short
        KeyAscii = CShort(Asc(e.KeyChar))
        On Error Resume Next
        If KeyAscii = 13 Then
            If Text1.Text = "" Then DataGrid1.Rows(0).Cells(0).Selected = True
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
            DataGrid1.Focus()
        End If
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Incremental search that runs on every change of the box: the typed words become one Like
    ''' pattern in Cadena, and the grid is scanned from the top for the first row that matches.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text1.TextChanged
        Cadena = ""
        Select Case Text1.Text
            Case ""
            Case Else
                Dim Palabra() As String
                Dim Pal As String
                ' Space, comma, period, colon and tab all separate words, so "coca,cola" and "coca
                ' cola" build the same pattern.
                Palabra = Text1.Text.Split(New Char() {" "c, ","c, "."c, ":"c, vbTab})
                ' Recorrer cada palabra en la cadena de caracteres
                Dim fila As Long
                Dim AcumString As Boolean = False
                ' Each non-empty word gets a trailing * and, if it is not the first, a single
                ' space before it. With CheckBox1 off, "coca cola" gives "coca* cola*", which
                ' matches "COCA COLA ZERO" but not "COCA-COLA"; with CheckBox1 on it becomes
                ' "*coca* cola*". Since Descripcion begins with the rubro, the unprefixed form has
                ' to match from the rubro onwards.
                For Each Pal In Palabra
                    ' Preparar datos para búsqueda: se acumulan todas las palabras en la variable Cadena
                    If Pal <> "" Then ' evita un espacio extra al final
                        If AcumString Then
                            ' agrega un espacio entre palabras, si hay más de una palabra en la cadena
                            Cadena = Cadena & " "
                        Else
                            ' es la primera palabra de la cadena a buscar, y
                            ' si está activa la búsqueda global, anteponer * a la cadena de búsqueda
                            If CheckBox1.Checked Then
                                Cadena = "*" & Cadena
                            End If
                        End If

                        ' Like reads [ as the start of a character list; "[[]" is a list holding
                        ' only [, so a typed bracket matches itself.
                        Cadena = Cadena & Pal.Replace("[", "[[]") & "*" ' acumular los datos con wildcard al final
                    End If

                    ' AcumString turns True after the first item even when that item is empty, so
                    ' text that begins with a separator, such as " coca", yields " coca*" with a
                    ' leading space and no leading * even with CheckBox1 on.
                    AcumString = True
                Next
                ' posicionarse en el primer registro que contenga en algún campo los carcateres ingresados
                Dim reg As Long = 0
                ' The scan stops at the first match; each pass clears the selection first, so only
                ' the hit, or nothing, remains selected.
                For fila = 0 To DataGrid1.RowCount - 1
                    DataGrid1.ClearSelection()
                    RegistroActual = fila
                    If CheckBox2.Checked Then
                        ' Both sides are upper-cased so matching ignores case. Characters typed as
                        ' ? or # act as Like wildcards, not as literals.
                        If UCase(DataGrid1.Rows(fila).Cells("CodBarras").Value.ToString) Like UCase(Cadena) Then
                            DataGrid1.Refresh()
                            DataGrid1.Rows(fila).Cells(0).Selected = True
                            Exit For
                        End If
                    Else
                        If UCase(DataGrid1.Rows(fila).Cells("Descripcion").Value.ToString) Like UCase(Cadena) Then
                            DataGrid1.Refresh()
                            DataGrid1.Rows(fila).Cells(0).Selected = True
                            Exit For
                        End If
                    End If

                    ' Reached on the last row with no match: the message shows and the last typed
                    ' character is removed. Assigning Text1.Text raises TextChanged again, so the
                    ' search reruns with the shorter text, dropping one character at a time until
                    ' something matches or the box is empty.
                    If RegistroActual + 1 = Totalregistros Then
                        MsgBox("No se encontraron Registros", MsgBoxStyle.Information)
                        DataGrid1.ClearSelection()
                        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
                        DataGrid1.Focus()
                        DataGrid1.Rows(0).Cells(0).Selected = True
                        Text1.Text = Text1.Text.Remove(Text1.Text.Length - 1)
                        Text1.SelectionStart = Text1.Text.Length
                        Text1.Focus()
                    End If
                Next
                If Totalregistros = 0 Then
                    RegistroActual = -1
                End If
                ' Example: a hit on the fourth of 120 rows leaves RegistroActual at 3, and the
                ' label reads "Registro: 4 de 120".
                JrBtnNet17.Texto = "Registro: " & CStr(RegistroActual + 1) & " de " & CStr(Totalregistros)
        End Select
    End Sub

    Private Sub DataGrid1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

    End Sub

    ''' <summary>
    ''' Keeps the counter label in step with the grid's current cell whenever that cell changes.
    ''' </summary>
    Private Sub DataGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter
        RegistroActual = DataGrid1.CurrentRow.Index
        If Totalregistros = 0 Then
            RegistroActual = -1
        End If
        JrBtnNet17.Texto = "Registro: " & CStr(RegistroActual + 1) & " de " & CStr(Totalregistros)
    End Sub
    Private Sub DataGrid1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGrid1.CellFormatting
        ' An article with no picture shows none (Mono's picture cell throws on a Null value while painting).
        If e.ColumnIndex = 4 And IsDBNull(e.Value) Then e.Value = Nothing : e.FormattingApplied = True
    End Sub
    ''' <summary>
    ''' Replaces the grid's default error dialog with a short message; the Ctrl+Z keystrokes are
    ''' queued and reach the focused control after the handler returns.
    ''' </summary>
    Private Sub DataGrid1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid1.DataError
        MsgBox("Error en Grilla", MsgBoxStyle.OkOnly)
        SendKeys.Send("^Z") ' Simula presionar Ctrl + Z para salir del modo de edición
    End Sub
    Private Sub DataGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid1.KeyDown

    End Sub
    ''' <summary>
    ''' Opens ItemSel with Sel set to 9 and, when Salida comes back True, copies NroItem into
    ''' Proveedor; Sel is set back to 0 afterwards. The provider code only filters the grid on the
    ''' next CargarGrilla, since Proveedor_TextChanged does nothing.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Proveedor.Text = NroItem
        End If
        Sel = 0
    End Sub
    ''' <summary>
    ''' Empties every filter box and reloads; CargaCodSecciones then sees an empty Seccion and drops
    ''' the section condition as well.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Rubro.Text = ""
        Marca.Text = ""
        Envase.Text = ""
        Proveedor.Text = ""
        Descripcion.Text = ""
        Seccion.Text = ""
        CargarGrilla()
    End Sub
    ''' <summary>
    ''' Reloads with the current filters and list, then retitles the price header with the Lista
    ''' value CargarGrilla has just set.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()
        ConfigGrid2()
    End Sub
    ''' <summary>
    ''' Builds and runs the article query for the chosen price list and filter boxes, refills the
    ''' grid and updates the counter label, with CambiarCursor called first and MOk last.
    ''' </summary>
    Sub CargarGrilla()
        CambiarCursor()
        ' The section code has to be resolved before the condition text is built, because that
        ' text reads CodigoSeccion.
        CargaCodSecciones()

        Dim dbcomm As OleDbCommand
        Dim ListaElegida As String
        ' Maps the list selector to the price column read as PrecioFactura: indexes 0, 1 and 2
        ' pick PrecioFactura, PrecioFactura2 and PrecioFactura3. Any other index, including -1
        ' when nothing is selected, falls back to list 1.
        Select Case ListaPrecios.SelectedIndex
            Case 0
                ListaElegida = "Articulos.PrecioFactura"
                Lista = "1"
            Case 1
                ListaElegida = "Articulos.PrecioFactura2"
                Lista = "2"
            Case 2
                ListaElegida = "Articulos.PrecioFactura3"
                Lista = "3"

            Case Else
                ListaElegida = "Articulos.PrecioFactura"
                Lista = "1"
        End Select

        ' Optional conditions, each starting with " and" so that any subset can follow the fixed
        ' "where rubro >= ''". Section and provider codes go in as numbers through Val, so text
        ' that is not numeric becomes 0; the four text filters use ? placeholders. Example:
        ' section code "3" plus a Marca gives " and CodSeccion = 3 and Marca = ?". Cadena is
        ' shared with the search box, which rebuilds it on each keystroke.
        Cadena = "" & IIf(CodigoSeccion = "", "", " and CodSeccion = " & Val(CodigoSeccion) & "") _
        & IIf(Rubro.Text = "", "", " and Rubro = ?") _
        & IIf(Marca.Text = "", "", " and Marca = ?") _
        & IIf(Envase.Text = "", "", " and Envase = ?") _
        & IIf(Proveedor.Text = "", "", " and CodProveedor = " & Val(Proveedor.Text) & "") _
            & IIf(Descripcion.Text = "", "", " and Descripcion = ?")

        ' The description column joins rubro, marca, description, envase, quantity and unit with "
        ' - ", the layout that the label and catalogue printers split on "-". The ORDER BY uses
        ' the same fields, so the grid starts in rubro, marca and description order.
        dbcomm = New OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, Articulos.CodBarras, " & ListaElegida & " as PrecioFactura, " & " Articulos.Imagen as Imagen from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) where rubro >= '' " & Cadena & " order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection)
        ' OleDb binds ? placeholders by position, not by name, so these calls must keep the same
        ' order and the same conditions as the matching ? in Cadena: Rubro, Marca, Envase,
        ' Descripcion.
        If Rubro.Text <> "" Then dbcomm.Parameters.AddWithValue("@Rubro", Rubro.Text)
        If Marca.Text <> "" Then dbcomm.Parameters.AddWithValue("@Marca", Marca.Text)
        If Envase.Text <> "" Then dbcomm.Parameters.AddWithValue("@Envase", Envase.Text)
        If Descripcion.Text <> "" Then dbcomm.Parameters.AddWithValue("@Descripcion", Descripcion.Text)

        ' The table has no primary key, so without this Clear, Fill would append the new result
        ' after the old rows; clearing and refilling also keeps the grid bound to the same table.
        dbDataTable.Clear()
        dbAdapter.SelectCommand = dbcomm
        dbAdapter.Fill(dbDataTable)

        DataGrid1.DataSource = dbDataTable

        Totalregistros = dbDataTable.Rows.Count
        If Totalregistros = 0 Then
            RegistroActual = -1
        End If
        JrBtnNet17.Texto = "Registro: " & CStr(RegistroActual + 1) & " de " & CStr(Totalregistros)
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
    ''' Sorting on the column the search now uses means the top-down scan in Text1_TextChanged meets
    ''' matches in that column's order, so the first hit is the first match in sort order.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
        DataGrid1.Focus()
        If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True
        If CheckBox2.Checked Then
            Me.DataGrid1.Sort(Me.DataGrid1.Columns("CodBarras"), System.ComponentModel.ListSortDirection.Ascending)
        Else
            Me.DataGrid1.Sort(Me.DataGrid1.Columns("Descripcion"), System.ComponentModel.ListSortDirection.Ascending)
        End If

        Text1.Focus()
    End Sub

    ''' <summary>
    ''' Empties the search box, so the pattern is rebuilt with or without the leading * on the next
    ''' keystroke.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
        DataGrid1.Focus()
        If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True

        Text1.Focus()
    End Sub
    ''' <summary>
    ''' Page-position state for the label, list and catalogue printouts. Each PrintPage handler is
    ''' called once per page, so where printing stopped has to survive in fields between calls.
    ''' </summary>
    Private linea_actual As Integer = 0
    Dim linea_producto As Integer = 0
    Dim pagina As Integer = 1
    ''' <summary>
    ''' Shared by the label routine (i is the next grid row, j the label column) and the catalogue
    ''' routine (j is the picture column), which is why each print button sets them to 0 before
    ''' starting.
    ''' </summary>
    Dim i As Integer = 0
    Dim j As Integer = 0
    ''' <summary>
    ''' Band number of the catalogue on the current page; it drives the y position of the pictures
    ''' and text.
    ''' </summary>
    Dim fila As Integer = 0
    ''' <summary>
    ''' Copy number printed in the list header; ImprimeArticulos raises it for another pass while
    ''' fewer copies than PrinterSettings.Copies have been made.
    ''' </summary>
    Dim Copias As Integer = 1
    Dim VueltoEfectivo As Decimal = 0
    Dim NumTicket As String = ""
    Dim Pago As Decimal = 0
    Dim Vuelto As Decimal = 0
    ''' <summary>
    ''' Preciototal and Cantidad add up over every page of one list for its Total and Cantidad
    ''' lines; ImprimeArticulos sets them back to 0 when the list ends.
    ''' </summary>
    Dim Preciototal As Decimal = 0
    Dim Cantidad As Decimal = 0
    ''' <summary>
    ''' Next grid row to print for the list and the catalogue; nroPagina is the page number shown in
    ''' their headers.
    ''' </summary>
    Dim linea As Integer = 0
    Dim nroPagina As Integer = 1
    Dim RegPrecioTotal2 As Decimal = 0
    Dim Compras As Decimal = 0
    Dim Recargo As Decimal = 0
    Dim Bonificacion As Decimal = 0
    Dim DevEnv As Decimal = 0
    Dim TotalVenta As Decimal = 0
    Dim Total As Decimal = 0
    ''' <summary>
    ''' Prints shelf labels for the ticked rows, side by side in bands down the page. i and j carry
    ''' the next row and column between pages, and Sel counts the labels on the current page.
    ''' </summary>
    Private Sub ImprimirPrecioArticulos_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirPrecioArticulos.PrintPage
        Dim fuente8 As New Font("arial", 10, FontStyle.Bold)
        Dim fuente24 As New Font("arial", 24, FontStyle.Bold)
        Dim prod_por_pag, espaciadoX As Integer
        Dim altolineasfuente8, altolineasfuente24, cant_prod_pag As Integer

        altolineasfuente8 = fuente8.GetHeight(e.Graphics)
        altolineasfuente24 = fuente24.GetHeight(e.Graphics)

        ' With ImpCod checked, a band holds two labels 400 apart; otherwise three labels 250
        ' apart. The While below runs while j <= prod_por_pag, so a band holds prod_por_pag + 1
        ' labels.
        If ImpCod.Checked Then
            prod_por_pag = 1
            espaciadoX = 400
            ' A new page starts once Sel exceeds cant_prod_pag after a band. With every row ticked
            ' that is 6 bands of 2 labels (Sel 12 > 10) or 7 bands of 3 labels (Sel 21 > 19).
            cant_prod_pag = 10
        Else
            prod_por_pag = 2
            espaciadoX = 250
            cant_prod_pag = 19
        End If

        Dim Pasada As Long
        ' Pasada only bounds the loop; the row position is kept in the field i, which the While
        ' advances.
        For Pasada = i To DataGrid1.RowCount - 1
            Dim Descrip() As String
            ' Unticked rows move i on without using a slot, so j, and with it the label's x
            ' position, only advances for printed rows.
            While j <= prod_por_pag

                ' Running past the last row ends the page with HasMorePages left False, which ends
                ' the print job.
                If i > DataGrid1.RowCount - 1 Then
                    GoTo Fin
                End If
                If DataGrid1.Rows(i).Cells("Imprimir").Value Then

                    ' Splitting the query's " - " layout on "-" gives rubro, marca, description,
                    ' envase, and quantity with unit in parts 0 to 4, as long as none of those
                    ' names holds a hyphen of its own.
                    Descrip = DataGrid1.Rows(i).Cells("Descripcion").Value.ToString.Split("-")
                    linea_actual = linea_actual + 1
                    ' Each text line is cut to 24 characters; the article name gets two lines,
                    ' characters 1 to 24 and then up to 48 from character 25. Y is the label's
                    ' line count times the bold 10-point line height, and X moves right by
                    ' espaciadoX per column.
                    e.Graphics.DrawString(Trim(Mid(Descrip(0) & "-" & Descrip(1), 1, 24)), fuente8, Brushes.Black, 50 + (j * espaciadoX), altolineasfuente8 * linea_actual)
                    linea_actual = linea_actual + 1
                    e.Graphics.DrawString(Trim(Mid(Descrip(2), 1, 24)), fuente8, Brushes.Black, 50 + (j * espaciadoX), altolineasfuente8 * linea_actual)
                    linea_actual = linea_actual + 1
                    e.Graphics.DrawString(Trim(Mid(Descrip(2), 25, 48)), fuente8, Brushes.Black, 50 + (j * espaciadoX), altolineasfuente8 * linea_actual)
                    linea_actual = linea_actual + 1
                    e.Graphics.DrawString(Trim(Mid(Descrip(3) & "-" & Descrip(4), 1, 24)), fuente8, Brushes.Black, 50 + (j * espaciadoX), altolineasfuente8 * linea_actual)
                    linea_actual = linea_actual + 1

                    ' The price uses the 24-point font, raised by a sixth of its line height so it
                    ' sits closer to the text above.
                    e.Graphics.DrawString(Format(DataGrid1.Rows(i).Cells("PrecioFactura").Value, "C" & D), fuente24, Brushes.Black, 50 + (j * espaciadoX), (altolineasfuente8 * linea_actual) - (altolineasfuente24 / 6))

                    linea_actual = linea_actual + 2

                    ' The x step of 250 here equals espaciadoX in this branch, so the code line
                    ' stays under its label.
                    If Not ImpCod.Checked Then
                        e.Graphics.DrawString("Cod." & Mid(DataGrid1.Rows(i).Cells("codbarras").Value.ToString, 1, 15), fuente8, Brushes.Black, 50 + (j * 250), altolineasfuente8 * linea_actual)
                    End If

                    If ImpCod.Checked Then


                        ' GenerarCode gets the code cut to 15 characters, the page Graphics and
                        ' the label's x and y.
                        GenerarCode("" & Mid(DataGrid1.Rows(i).Cells("codbarras").Value.ToString, 1, 15), e.Graphics, False, 50 + j * espaciadoX, altolineasfuente8 * linea_actual, 30, True)

                    End If
                    linea_actual = linea_actual + 2
                    ' Every label in a band starts from linea_producto, the band's top line, so
                    ' the next label begins at the same height.
                    linea_actual = linea_producto
                    Sel = Sel + 1

                    j = j + 1
                End If

                i = i + 1
            End While

            ' When the While ends normally, j equals prod_por_pag + 1, so it always goes back to 0
            ' for the next band.
            If j >= prod_por_pag Then j = 0 'Si llegó al final del array de elementos, reiniciarlo
            If i > DataGrid1.RowCount - 1 Then
                Exit For
            End If

            ' Page full: the band position and label count start over and another page is
            ' requested; otherwise the next band starts 10 lines lower.
            If Sel > cant_prod_pag Then

                Sel = 0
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

Fin:

    End Sub

    ''' <summary>
    ''' The dialog starts on My.Settings.Impresora. After OK the label counters go back to the first
    ''' row and column before Print, because PrintPage continues from whatever i, j, Sel and line
    ''' values the fields hold.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirPrecioArticulos
        ImprimirPrecioArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
        PrintDialog1.PrinterSettings = ImprimirPrecioArticulos.PrinterSettings
        Dim PrintDocument As DialogResult = PrintDialog1.ShowDialog()
        If PrintDocument = DialogResult.OK Then
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            Sel = 0
            ImprimirPrecioArticulos.DefaultPageSettings.Landscape = False
            ImprimirPrecioArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirPrecioArticulos.Print()
        End If
    End Sub
    ''' <summary>
    ''' Re-reads Secciones and looks for the row whose name equals Seccion.Text ignoring case; its
    ''' Codigo goes into CodigoSeccion, or "" when no row matches. On a database error
    ''' Err.Description is shown, and CargarGrilla then builds its query with whatever CodigoSeccion
    ''' holds.
    ''' </summary>
    Public Sub CargaCodSecciones()
        On Error GoTo L0
        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If
        ' The table has no primary key, so without this Clear each reload would append another
        ' copy of the sections.
        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
        'Recorre el DT
        Dim i As Long
        For i = 0 To SelSeccionesdbDatatable.Rows.Count - 1
            With SelSeccionesdbDatatable.Rows
                If UCase(SelSeccionesdbDatatable.Rows(i).Item("Seccion").ToString()) = UCase(Seccion.Text.ToString()) Then
                    CodigoSeccion = (SelSeccionesdbDatatable.Rows(i).Item("Codigo").ToString())
                    Exit For
                Else
                    CodigoSeccion = ""
                End If
            End With
        Next
Exit Sub
L0: MsgBox(Err.Description)

    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Try

            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            Sel = 0
            ImprimirPrecioArticulos.DefaultPageSettings.Landscape = False
            ImprimirPrecioArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirPrecioArticulos
            PrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Ticks every grid row for printing; the values are written into the unbound cells only.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Long
        For i = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(i).Cells("Imprimir").Value = True
        Next
    End Sub

    ''' <summary>
    ''' Unticks every row, so none of the three printouts includes any article.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Long
        For i = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(i).Cells("Imprimir").Value = False
        Next
    End Sub

    ''' <summary>
    ''' The list's pages are drawn by ImprimeArticulos; this handler only passes the page arguments
    ''' on.
    ''' </summary>
    Private Sub ImprimirListas_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirListas.PrintPage
        ImprimeArticulos(e)
    End Sub
    ''' <summary>
    ''' Returns the shop's details through ByRef arguments from the first ConfigComercio row in
    ''' RazonSocial order, then looks up CondIVA in IVAVendedor for its description and CodImp. The
    ''' list and catalogue headers call it on every page.
    ''' </summary>
    Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim dbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim dbRow As DataRow
        Dim dbDataSet As New DataSet
        Dim dbDataTable As New DataTable
        Try
            dbDataTable.Clear()
            dbAdapter.Fill(dbDataTable)
            ' With no rows, Select returns an empty array rather than Nothing, so FILAS(0) throws
            ' and the Catch shows both messages, with the arguments left as they were passed in.
            Dim FILAS() As DataRow = dbDataTable.Select()

            If Not FILAS Is Nothing Then
                Razonsocial = FILAS(0).Item("RazonSocial")
                Direccion = FILAS(0).Item("Direccion")
                Localidad = FILAS(0).Item("Localidad")
                Provincia = FILAS(0).Item("Provincia")
                CodPostal = FILAS(0).Item("CodPostal")
                Telefono = FILAS(0).Item("Telefono")
                CondIVA = FILAS(0).Item("CondIVA")
                NroDeCUIT = FILAS(0).Item("NroDeCUIT")
                NroIngresosBrutos = FILAS(0).Item("NroIngresosBrutos")
                Email = FILAS(0).Item("Email")
                Sucursal = FILAS(0).Item("Sucursal")
                ' Only DigitosInicioCodLocal goes through ToString, so a Null there becomes ""; a
                ' Null in any of the other columns raises a conversion error that ends up in the
                ' Catch.
                DigitosInicioCodLocal = FILAS(0).Item("DigitosInicioCodLocal").ToString

                ' Busca la Descripcion
                Dim dbAdapter2 As New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)
                Dim dbDataSet2 As New DataSet
                Dim dbDataTable2 As New DataTable

                dbDataTable2.Clear()
                dbAdapter2.Fill(dbDataTable2)

                Dim DataColumn(1) As DataColumn
                DataColumn(0) = dbDataTable2.Columns("Codigo")

                ' Making Codigo the primary key lets Rows.Find look up the condition code; Find
                ' returns Nothing when no row has it, and Descripcion and CodImp then keep their
                ' incoming values.
                dbDataTable2.PrimaryKey = DataColumn
                With dbDataTable2.Rows()
                    dbRow = dbDataTable2.Rows.Find(CondIVA)
                End With
                If Not IsNothing(dbRow) Then
                    With dbRow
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
    ''' Draws one page of the price list: logo, title and shop header, an optional provider block,
    ''' column headings, then one line for each ticked row from linea on, with page and running
    ''' totals at the foot. The fields linea, nroPagina, Copias, Preciototal and Cantidad carry the
    ''' position and totals to the next call.
    ''' </summary>
    Public Sub ImprimeArticulos(ByVal e As PrintPageEventArgs)

        Dim fuente As New Font("arial", 10, FontStyle.Regular)
        Dim fuente7 As New Font("arial", 7, FontStyle.Regular)
        Dim fuente20 As New Font("arial", My.Settings.TamañoFuente.SizeInPoints, FontStyle.Regular)
        Dim ftitulos As New Font("arial", 9, FontStyle.Bold)
        Dim fsubtitulos As New Font("arial", 10, FontStyle.Regular)
        Dim fsubtitulos2 As New Font("arial", 20, FontStyle.Bold)
        Dim ancho As Integer
        Dim MargenIzq As Single
        Dim MargenSup As Single
        Dim largo As Integer
        Dim AnchoCodigo As Integer
        Dim Conteo As Long
        Dim CantPag As Integer
        Dim cant_max_prod_pag As Integer
        Dim altolineasfuente As Integer = fuente.GetHeight(e.Graphics)
        Dim Pag_completa As Boolean
        Dim LF As String = ""
        Dim OrgX As Integer
        Dim CantLin As Single

        Dim AjusteY As Single
        Dim CantProd As Integer

        MargenSup = e.MarginBounds.Top
        MargenIzq = e.MarginBounds.Left
        LF = vbCrLf
        CantPag = 0
        CantLin = 1
        cant_max_prod_pag = 0
        Dim ItemSinLote As Byte = 0

        'cargar el tamaño de la fuente de Configuración de imporesora.
        'Imprimirá media hoja si la cantidad es menor o igual a 20 menos el tamaño de la fuente
        CantLin = (20 - My.Settings.TamañoFuente.SizeInPoints)


        'analiza la cantidad de productos a ver si entra en esta página
        ItemSinLote = 0

        ' CantProd counts every grid row, ticked or not; the loop walks all of them and skips the
        ' unticked ones.
        CantProd = DataGrid1.RowCount
        AjusteY = 15
        ' Rows per page: 18 in landscape, 9 on a half sheet when CantProd is at most CantLin,
        ' otherwise 34. Example: 6 rows with a 12-point setting give 6 <= 8, so the page is a half
        ' sheet with CantLin 2.
        If My.Settings.Apaisada Then
            cant_max_prod_pag = 18
            AjusteY = 50
        ElseIf My.Settings.MediaHoja Then
            'determinar si puede entrar en media hoja
            If CantProd <= CantLin Then
                CantLin = 2
                cant_max_prod_pag = 9
                AjusteY = 15
            Else
                cant_max_prod_pag = 34
                AjusteY = 50
            End If
        Else
            cant_max_prod_pag = 34
            AjusteY = 50
        End If

        With e.MarginBounds
            largo = .Top
        End With
        AnchoCodigo = 0
        Conteo = 0
        Pag_completa = False

        With e.PageSettings.Bounds
            ancho = .Width - 15
        End With
        With e.PageSettings.Bounds
            'Dato el logo por el pie de pag.
            largo = .Height / CantLin - AjusteY
        End With


        Dim espaciadoX As Integer
        Dim prod_por_pag As Integer
        Dim LineaActual As Integer


        OrgX = 20
        With DataGrid1
            prod_por_pag = DataGrid1.RowCount + 1

            espaciadoX = 320
            espaciadoX = 380

        End With
        Dim Cant_col As Integer = 2
        LineaActual = 0
        Try

            ' Conteo was set to 0 just above, so this heading block runs on every page, and each
            ' page repeats logo, title, shop data and column headings.
            If Conteo = 0 Then
                Dim Imagen As Image = Nothing

                ' A stored logo image is used when SeleccionLogo is on and the file exists; with
                ' SeleccionLogo on but no file, no logo is drawn. With it off, the text logo from
                ' the settings is drawn, or the program name when no logo text or font is set.
                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString() & "/ImagenLogo.tmp") Then
                    Imagen = Image.FromFile(My.Application.Info.DirectoryPath.ToString() & "/ImagenLogo.tmp")
                    If Not IsNothing(Imagen) Then

                        ' The logo is drawn 300 by 100 at y 50, centred on the page width.
                        e.Graphics.DrawImage(Imagen, CSng((ancho / 2) - 150), 50, 300, 100)
                        If My.Settings.MarcadeAgua Then
                            Dim ImgAtt As New System.Drawing.Imaging.ImageAttributes
                            Dim ColorMatrix As System.Drawing.Imaging.ColorMatrix
                            ' Colour matrix for the watermark: rows 0 to 2 keep red, green and
                            ' blue, row 3 halves alpha and row 4 adds 0.5 to each colour channel,
                            ' giving a pale, half-transparent copy of the logo stretched behind
                            ' the page body.
                            Dim mClrMx(4)() As Single
                            mClrMx(0) = New Single() {1, 0, 0, 0, 0}
                            mClrMx(1) = New Single() {0, 1, 0, 0, 0}
                            mClrMx(2) = New Single() {0, 0, 1, 0, 0}
                            mClrMx(3) = New Single() {0, 0, 0, 0.5, 0}
                            mClrMx(4) = New Single() {0.5, 0.5, 0.5, 0, 0}
                            ColorMatrix = New System.Drawing.Imaging.ColorMatrix(mClrMx)
                            ImgAtt.SetColorMatrix(ColorMatrix, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Default)
                            Dim w As Integer = Imagen.Width
                            Dim h As Integer = Imagen.Height
                            Dim prev_largo As Integer
                            prev_largo = e.PageBounds.Height / 6
                            e.Graphics.DrawImage(Imagen, New Rectangle(40, prev_largo + 150, ancho - 75, largo - prev_largo - 250), 0, 0, w, h, GraphicsUnit.Pixel, ImgAtt)

                        End If
                    End If
                Else
                    If Not My.Settings.SeleccionLogo Then
                        If Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then
                            Dim Brocha As New SolidBrush(My.Settings.ColorLogoFore)
                            ' The centring is approximate: half the character count times the
                            ' point size is taken off the middle of the page.
                            e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, Brocha, (ancho / 2) - (My.Settings.Logo.Length / 2 * My.Settings.FuenteLogo.SizeInPoints), 80)

                        Else

                            e.Graphics.DrawString(InicioCarga.NOMBREPrograma, fuente, Brushes.Black, (ancho / 2) - (InicioCarga.NOMBREPrograma.Length / 2 * fuente.SizeInPoints), 100)

                            largo = largo + altolineasfuente
                        End If
                    End If




                End If

                ' Image.FromFile keeps the file open until the image is disposed, so disposing
                ' here releases ImagenLogo.tmp.
                If Not IsNothing(Imagen) Then Imagen.Dispose()
                Dim FBanda As String

                FBanda = "Listado de Precios"
                Dim AnchoTexto As Single

                ' Title width is estimated as characters times point size times 3/8: "Listado de
                ' Precios" has 18 characters at 20 points, so 135 is taken off the page centre.
                AnchoTexto = FBanda.Length * fsubtitulos2.SizeInPoints * 3 / 8
                e.Graphics.DrawString(FBanda, fsubtitulos2, Brushes.Black, (ancho / 2) - AnchoTexto, 250)

                Dim NombreComercio As String = ""
                Dim DireccionComercio As String = ""
                Dim LocalidadComercio As String = ""
                Dim CodPostalComercio As String = ""
                Dim ProvinciaComercio As String = ""
                Dim TelefonoComercio As String = ""
                Dim CondIVAComercio As String = ""
                Dim DescripcionIVAComercio As String = ""
                Dim NroDeCUITComercio As String = ""
                Dim NroIngresosBComercio As String = ""
                Dim NroSucursalComercio As String = ""
                Dim EmailComercio As String = ""
                Dim LenguajeFacComercio As String = ""
                Dim CodImpComercio As String = ""
                Dim DigInicioCodLocal As String = ""

                BuscarConfiguracionComercio(NombreComercio, DireccionComercio, LocalidadComercio, ProvinciaComercio, CodPostalComercio, TelefonoComercio, CondIVAComercio, NroDeCUITComercio, NroIngresosBComercio, EmailComercio, NroSucursalComercio, DigInicioCodLocal, DescripcionIVAComercio, CodImpComercio)

                largo = 50
                ' The right-hand header block starts 265 units in from the page's right edge (the
                ' width less 15, less 250); the shop's own lines on the left reset largo and ancho
                ' below.
                ancho = (ancho - 250)
                e.Graphics.DrawString("Listado de Precios N°:" & My.Settings.NCF & "-" & NroVenta.ToString, fuente, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Caja Nº " & NroCaja.ToString & " Nro. Empleado: " & NroCodVendedor.ToString(), fsubtitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), fsubtitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Nro CUIT:" & NroDeCUITComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Ing. Brutos:" & NroIngresosBComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Cond. IVA:" & DescripcionIVAComercio & " " & CodImpComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                ' nroPagina and Copias come from the fields, so the header shows the number of the
                ' page being drawn and the copy in progress.
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & Copias, ftitulos, Brushes.Black, ancho, largo)

                largo = 40
                largo = 60
                ancho = 30

                e.Graphics.DrawString(NombreComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString(DireccionComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("(" & CodPostalComercio & ") " & LocalidadComercio & " " & ProvinciaComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Tél: " & TelefonoComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Email: " & EmailComercio, ftitulos, Brushes.Black, ancho, largo)

                ' Boxes and shaded bands are drawn only when My.Settings.MatrizPuntosInforme is
                ' off; with it on the page carries text only, the article lines included.
                If Not My.Settings.MatrizPuntosInforme Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, ancho - 40, 150)

                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, ancho - 40, 60)   ' Datos del Cliente

                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, ancho - 40, 60)   ' Datos del Cliente
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, ancho - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, ancho - 40, 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, largo - 70, ancho - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, largo - 70, ancho - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, largo - 50, ancho - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, largo - 30, ancho - 40, 20)
                End If

                Dim RazonSocialPV As String = ""
                Dim DomicilioProv As String = ""
                Dim LocalidadProv As String = ""
                Dim CondicionIVAProv As String = ""
                Dim ProvinciasProv As String = ""
                Dim TelefoneProv As String = ""
                Dim NroCUITProv As String = ""
                Dim SaldoProv As String = ""
                Dim FechaSaldoProv As String = ""
                Dim nombreprogramaContactoProv As String = ""
                Dim ObservacionesProv As String = ""
                Dim CodImpProv As String = ""
                Dim DescripcionProv As String = ""
                Dim CualquierEmail As String = ""
                Dim Cuit As String = ""
                Dim IngBrutos As String = ""
                Dim sFilterProveedor As String

                ' The provider block appears only when Proveedor holds a code; BuscarProveedor
                ' receives it through Val, and its lines start at y 175.
                If Not Proveedor.Text = "" Then
                    sFilterProveedor = "Codigo = " & Proveedor.Text & ""
                    BuscarProveedor(Val(Proveedor.Text), RazonSocialPV, DomicilioProv, LocalidadProv, ProvinciasProv, TelefoneProv, CondicionIVAProv, NroCUITProv, CualquierEmail, SaldoProv, FechaSaldoProv, nombreprogramaContactoProv, ObservacionesProv, DescripcionProv, CodImpProv)

                    largo = 175
                    e.Graphics.DrawString("Proveedor: " & Proveedor.Text & " " & RazonSocialPV, fsubtitulos, Brushes.Black, 35, largo)

                    largo = largo + fsubtitulos.GetHeight(e.Graphics)
                    e.Graphics.DrawString(My.Settings.IT & ": " & NroCUITProv & "  Cond. " & My.Settings.IVA & ": " & DescripcionProv, fsubtitulos, Brushes.Black, 35, largo)
                    largo = largo + fsubtitulos.GetHeight(e.Graphics)
                    e.Graphics.DrawString("Domicilio: " & DomicilioProv & "  Localidad: " & LocalidadProv & " Provincia: " & ProvinciasProv, fsubtitulos, Brushes.Black, 35, largo)
                    largo = largo + fsubtitulos.GetHeight(e.Graphics)
                    largo = largo + fsubtitulos.GetHeight(e.Graphics)

                    largo = largo + fsubtitulos.GetHeight(e.Graphics)
                End If
                ' HasMorePages starts False for the page; the loop below sets it True when it
                ' breaks to a new page.
                e.HasMorePages = False
                largo = 295
                e.Graphics.DrawString("Descripción", fuente, Brushes.Black, 35, largo)
                e.Graphics.DrawString("código", fuente, Brushes.Black, 330 + AnchoCodigo, largo)
                e.Graphics.DrawString("Precio " & Divisa, fuente, Brushes.Black, 450 + AnchoCodigo, largo)
            End If

            ' Article lines start at y 315, just under the column headings drawn at 295.
            largo = 315
            Dim SubTotal As Decimal = 0
            Dim CantItem As Decimal = 0
            ' linea, not Conteo, is the row position kept between pages; the loop starts there and
            ' advances linea once per row, ticked or not.
            For Conteo = linea To CantProd - 1

                ' CBool turns an untouched tick cell (Nothing) into False, so only rows that have
                ' been ticked print.
                If CBool(DataGrid1.Rows(Conteo).Cells("Imprimir").Value) Then

                    If Not My.Settings.MatrizPuntosInforme Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, largo, ancho - 40, altolineasfuente)
                    End If
                    ' Descriptions print in lower case, cut to 40 plus My.Settings.MC characters;
                    ' the code is cut to 15.
                    e.Graphics.DrawString(Mid(DataGrid1.Rows(Conteo).Cells("Descripcion").Value.ToString.ToLower, 1, 40 + My.Settings.MC), fsubtitulos, Brushes.Black, 35, largo)

                    e.Graphics.DrawString(Mid(DataGrid1.Rows(Conteo).Cells("codbarras").Value.ToString, 1, 15), fsubtitulos, Brushes.Black, 330 + AnchoCodigo, largo)
                    e.Graphics.DrawString(Format(DataGrid1.Rows(Conteo).Cells("PrecioFactura").Value, "C" & D), fsubtitulos, Brushes.Black, 450 + AnchoCodigo, largo)

                    ' Preciototal and Cantidad run over the whole list, while SubTotal and
                    ' CantItem cover this page only, since they are locals set to 0 on each call.
                    Preciototal = Preciototal + DataGrid1.Rows(Conteo).Cells("PrecioFactura").Value
                    Cantidad = Cantidad + 1
                    CantItem = CantItem + 1
                    SubTotal = SubTotal + DataGrid1.Rows(Conteo).Cells("PrecioFactura").Value
                    CantPag = CantPag + 1
                    largo = largo + altolineasfuente

                End If
                linea = linea + 1
                Pag_completa = False

                'Si la pág está completa
                If (largo >= (e.PageBounds.Height - largo / CantLin) - 90 Or CantPag >= cant_max_prod_pag) AndAlso QuedanMarcados(linea) Then
                    CantPag = 0
                    nroPagina = nroPagina + 1
                    ' The foot lines are placed 70, 47 and 27 units above the same
                    ' height-less-largo/CantLin figure used in the page-full test.
                    e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & D), fuente, Brushes.Black, ancho - 200, (e.PageBounds.Height - largo / CantLin) - 70)
                    e.Graphics.DrawString("Total: " & Format(Preciototal, "C" & D), fuente, Brushes.Black, ancho - 200, (e.PageBounds.Height - largo / CantLin) - 47)
                    e.Graphics.DrawString("Cantidad: " & Format(Cantidad, "N" & D), fuente, Brushes.Black, ancho - 400, (e.PageBounds.Height - largo / CantLin) - 47)
                    e.Graphics.DrawString("SubTotal Cantidad: " & Format(CantItem, "N" & D), fuente, Brushes.Black, ancho - 400, (e.PageBounds.Height - largo / CantLin) - 70)

                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina & "...", fuente, Brushes.Black, ancho - 200, (e.PageBounds.Height - largo / CantLin) - 27)
                    SubTotal = 0
                    largo = 0
                    e.HasMorePages = True
                    Exit For
                Else
                    'si llega al final del recordset
                    If linea >= CantProd OrElse Not QuedanMarcados(linea) Then
                        e.HasMorePages = False
                        linea = 0
                        e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & D), fuente, Brushes.Black, ancho - 200, (e.PageBounds.Height - largo / CantLin) - 70)
                        e.Graphics.DrawString("Total: " & Format(Preciototal, "C" & D), fuente, Brushes.Black, ancho - 200, (e.PageBounds.Height - largo / CantLin) - 47)
                        e.Graphics.DrawString("Cantidad: " & Format(Cantidad, "N" & D), fuente, Brushes.Black, ancho - 400, (e.PageBounds.Height - largo / CantLin) - 47)
                        e.Graphics.DrawString("SubTotal Cantidad: " & Format(CantItem, "N" & D), fuente, Brushes.Black, ancho - 400, (e.PageBounds.Height - largo / CantLin) - 70)
                        Preciototal = 0
                        nroPagina = 1
                        SubTotal = 0
                        Cantidad = 0
                        Exit For
                    End If
                End If

            Next


            ' When linea has reached CantProd at this point and fewer copies than
            ' PrinterSettings.Copies have been made, the copy number goes up and another pass
            ' starts from row 0; once the copies are done, Copias returns to 1.
            If linea >= CantProd And Copias < ImprimirListas.PrinterSettings.Copies Then
                Copias = Copias + 1
                nroPagina = 1
                linea = 0
                Total = 0
                SubTotal = 0
                e.HasMorePages = True
            Else
                If linea >= CantProd Then
                    e.HasMorePages = False
                    nroPagina = 1
                    linea = 0
                    Total = 0
                    SubTotal = 0
                    Copias = 1
                End If
            End If

        Catch ex As Exception
            ' An error shows its message, and HasMorePages keeps whatever value the page had set
            ' by then.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' True when any row from desde to the last is ticked; an untouched cell counts as unticked
    ''' through CBool. ImprimeArticulos uses it to end the list without an empty trailing page.
    ''' </summary>
    Private Function QuedanMarcados(ByVal desde As Integer) As Boolean
        For k As Integer = desde To DataGrid1.RowCount - 1
            If CBool(DataGrid1.Rows(k).Cells("Imprimir").Value) Then Return True
        Next
        Return False
    End Function
    '====================================================================================================
    Public Sub BuscarProveedor(ByVal Codigo As Integer, ByRef NOMBREprograma As String, ByRef Domicilio As String, ByRef Localidad As String, _
        ByRef Provincia As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, _
        ByRef Email As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef nombreprogramaContacto As String, ByRef Observaciones As String, _
        ByRef Descripcion As String, ByRef CodImp As String)

        ' Finds the provider by Codigo, with Proveedores' Codigo as the primary key, and returns
        ' its fields through ByRef arguments; the condition code is then looked up in IVAComprador
        ' for Descripcion and CodImp. When no provider has that code, every argument keeps the
        ' value passed in.
        Dim dbAdapter As New OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
        Dim dbRow As DataRow

        Dim dbDataSet As New DataSet
        Dim dbDataTable As New DataTable
        Try
            dbDataTable.Clear()
            dbAdapter.Fill(dbDataTable)
            ' Definir el código como clave primaria
            Dim DataColumn(1) As DataColumn
            DataColumn(0) = dbDataTable.Columns("Codigo")
            dbDataTable.PrimaryKey = DataColumn
            With dbDataTable.Rows()
                dbRow = dbDataTable.Rows.Find(Codigo)
            End With

            If Not dbRow Is Nothing Then
                ' These fields are converted straight to String, so a Null in any of them raises
                ' an error that the Catch reports; FechaSaldo goes through ToString and becomes ""
                ' instead.
                NOMBREprograma = dbRow.Item("Denominacion")
                Domicilio = dbRow.Item("Domicilio")
                Localidad = dbRow.Item("Localidad")
                Provincia = dbRow.Item("Provincia")
                Telefono = dbRow.Item("Telefono")
                CondicionIVA = (dbRow.Item("CondIVA"))
                NroCUIT = (dbRow.Item("NroDeCUIT"))
                Saldo = (dbRow.Item("Saldo"))
                FechaSaldo = (dbRow("FechaSaldo").ToString)
                nombreprogramaContacto = (dbRow.Item("nombreContacto"))
                Email = (dbRow.Item("Email"))
                Observaciones = (dbRow.Item("Observaciones"))

                Dim dbAdapter2 As New OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)
                Dim dbDataSet2 As New DataSet
                Dim dbDataTable2 As New DataTable

                dbDataTable2.Clear()
                dbAdapter2.Fill(dbDataTable2)
                Dim DataColumn2(1) As DataColumn
                DataColumn2(0) = dbDataTable2.Columns("Codigo")
                dbDataTable2.PrimaryKey = DataColumn2
                With dbDataTable2.Rows()
                    dbRow = dbDataTable2.Rows.Find(CondicionIVA)
                End With
                If Not IsNothing(dbRow) Then
                    With dbRow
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
    Dim Stock As Single = 0
    Dim Precio As Decimal = 0
    ''' <summary>
    ''' Price list number shown in the header; it starts as "1", and CargarGrilla sets it to "1",
    ''' "2" or "3" from ListaPrecios.
    ''' </summary>
    Dim Lista As Char = "1"
    ''' <summary>
    ''' Previews the list, landscape when My.Settings.Apaisada is set. ImprimeArticulos works from
    ''' linea, nroPagina and Copias, which it sets back itself when a list ends.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        linea_actual = 0
        linea_producto = 0
        pagina = 1
        i = 0
        j = 0
        Sel = 0
        ImprimirListas.DefaultPageSettings.Landscape = My.Settings.Apaisada
        PrintPreviewDialog2.Document = ImprimirListas
        PrintPreviewDialog2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same start as the label print but for the list: the dialog opens on the configured printer,
    ''' and after OK its settings go to ImprimirListas, including the Copies count that
    ''' ImprimeArticulos reads.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        PrintDialog2.AllowSomePages = True
        PrintDialog2.ShowHelp = True
        PrintDialog2.Document = ImprimirListas

        ImprimirListas.PrinterSettings.PrinterName = My.Settings.Impresora

        PrintDialog2.PrinterSettings = ImprimirListas.PrinterSettings

        Dim PrintDocument As DialogResult = PrintDialog2.ShowDialog()

        If PrintDocument = DialogResult.OK Then

            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            Sel = 0
            ImprimirListas.DefaultPageSettings.Landscape = My.Settings.Apaisada
            ImprimirListas.PrinterSettings = PrintDialog2.PrinterSettings
            ImprimirListas.Print()

        End If

    End Sub
    Dim SubTotal As Decimal = 0

    ''' <summary>
    ''' Prints one catalogue page: the same heading as the list under the title "Catálogo de
    ''' Artículos", then the ticked articles three across with picture, description, price and code.
    ''' linea, j, fila and Seleccion carry the position between pages.
    ''' </summary>
    Private Sub ImprimirCatalogo_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirCatalogo.PrintPage
        Dim fuente8 As New Font("arial", 10, FontStyle.Bold)
        Dim fuente24 As New Font("arial", 24, FontStyle.Bold)
        Dim espaciadoX As Integer
        Dim altolineasfuente8, altolineasfuente24 As Integer

        altolineasfuente8 = fuente8.GetHeight(e.Graphics)
        altolineasfuente24 = fuente24.GetHeight(e.Graphics)


        Dim fuente As New Font("arial", 10, FontStyle.Regular)
        Dim fuente7 As New Font("arial", 7, FontStyle.Regular)
        Dim fuente20 As New Font("arial", My.Settings.TamañoFuente.SizeInPoints, FontStyle.Regular)
        Dim ftitulos As New Font("arial", 9, FontStyle.Bold)
        Dim fsubtitulos As New Font("arial", 10, FontStyle.Regular)
        Dim fsubtitulos2 As New Font("arial", 20, FontStyle.Bold)
        Dim ancho As Integer
        Dim ancho_descrip As Single = 70
        Dim MargenIzq As Single
        Dim MargenSup As Single
        Dim largo As Integer
        Dim AnchoCodigo As Integer
        Dim Conteo As Long
        Dim CantPag As Integer
        Dim cant_max_prod_pag As Integer
        Dim altolineasfuente As Integer = fuente.GetHeight(e.Graphics)
        Dim Pag_completa As Boolean
        Dim LF As String = ""
        Dim OrgX As Integer
        Dim CantLin As Single

        Dim AjusteY As Single
        Dim CantProd As Integer

        MargenSup = e.MarginBounds.Top
        MargenIzq = e.MarginBounds.Left
        LF = vbCrLf
        CantPag = 0
        CantLin = 1
        cant_max_prod_pag = 0
        Dim ItemSinLote As Byte = 0

        'cargar el tamaño de la fuente de Configuración de imporesora.
        'Imprimirá media hoja si la cantidad es menor o igual a 20 menos el tamaño de la fuente
        CantLin = (20 - My.Settings.TamañoFuente.SizeInPoints)


        'analiza la cantidad de productos a ver si entra en esta página
        ItemSinLote = 0

        CantProd = DataGrid1.RowCount
        AjusteY = 15
        If My.Settings.Apaisada Then
            cant_max_prod_pag = 18
            AjusteY = 50
        ElseIf My.Settings.MediaHoja Then
            'determinar si puede entrar en media hoja
            If CantProd <= CantLin Then
                CantLin = 2
                cant_max_prod_pag = 9
                AjusteY = 15
            Else
                cant_max_prod_pag = 34
                AjusteY = 50
            End If
        Else
            cant_max_prod_pag = 34
            AjusteY = 50
        End If

        With e.MarginBounds
            largo = .Top
        End With
        AnchoCodigo = 0
        Conteo = 0
        Pag_completa = False

        With e.PageSettings.Bounds
            ancho = .Width - 15
        End With
        With e.PageSettings.Bounds
            'Dato el logo por el pie de pag.
            largo = .Height / CantLin - AjusteY
        End With


        Dim LineaActual As Integer


        OrgX = 20

        espaciadoX = 320
        espaciadoX = 380

        Dim Cant_col As Integer = 2
        LineaActual = 0
        Dim AuxLinea As Integer
        Try

            ' As in the list, Conteo is 0 here, so the heading is drawn on every page.
            If Conteo = 0 Then
                Dim Imagen As Image = Nothing

                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString() & "/ImagenLogo.tmp") Then
                    Imagen = Image.FromFile(My.Application.Info.DirectoryPath.ToString() & "/ImagenLogo.tmp")
                    If Not IsNothing(Imagen) Then

                        e.Graphics.DrawImage(Imagen, CSng((ancho / 2) - 150), 50, 300, 100)
                        If My.Settings.MarcadeAgua Then
                            Dim ImgAtt As New System.Drawing.Imaging.ImageAttributes
                            Dim ColorMatrix As System.Drawing.Imaging.ColorMatrix
                            Dim mClrMx(4)() As Single
                            mClrMx(0) = New Single() {1, 0, 0, 0, 0}
                            mClrMx(1) = New Single() {0, 1, 0, 0, 0}
                            mClrMx(2) = New Single() {0, 0, 1, 0, 0}
                            mClrMx(3) = New Single() {0, 0, 0, 0.5, 0}
                            mClrMx(4) = New Single() {0.5, 0.5, 0.5, 0, 0}
                            ColorMatrix = New System.Drawing.Imaging.ColorMatrix(mClrMx)
                            ImgAtt.SetColorMatrix(ColorMatrix, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Default)
                            Dim w As Integer = Imagen.Width
                            Dim h As Integer = Imagen.Height
                            Dim prev_largo As Integer
                            prev_largo = e.PageBounds.Height / 6
                            e.Graphics.DrawImage(Imagen, New Rectangle(40, prev_largo + 150, ancho - 75, largo - prev_largo - 250), 0, 0, w, h, GraphicsUnit.Pixel, ImgAtt)

                        End If
                    End If
                Else
                    If Not My.Settings.SeleccionLogo Then
                        If Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then
                            Dim Brocha As New SolidBrush(My.Settings.ColorLogoFore)
                            e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, Brocha, (ancho / 2) - (My.Settings.Logo.Length / 2 * My.Settings.FuenteLogo.SizeInPoints), 80)

                        Else

                            e.Graphics.DrawString(InicioCarga.NOMBREPrograma, fuente, Brushes.Black, (ancho / 2) - (InicioCarga.NOMBREPrograma.Length / 2 * fuente.SizeInPoints), 100)

                            largo = largo + altolineasfuente
                        End If
                    End If




                End If

                If Not IsNothing(Imagen) Then Imagen.Dispose()
                Dim FBanda As String

                FBanda = "Catálogo de Artículos"
                Dim AnchoTexto As Single

                ' "Catálogo de Artículos" has 21 characters, so at 20 points the estimate takes
                ' 157.5 off the page centre.
                AnchoTexto = FBanda.Length * fsubtitulos2.SizeInPoints * 3 / 8
                e.Graphics.DrawString(FBanda, fsubtitulos2, Brushes.Black, (ancho / 2) - AnchoTexto, 250)

                Dim NombreComercio As String = ""
                Dim DireccionComercio As String = ""
                Dim LocalidadComercio As String = ""
                Dim CodPostalComercio As String = ""
                Dim ProvinciaComercio As String = ""
                Dim TelefonoComercio As String = ""
                Dim CondIVAComercio As String = ""
                Dim DescripcionIVAComercio As String = ""
                Dim NroDeCUITComercio As String = ""
                Dim NroIngresosBComercio As String = ""
                Dim NroSucursalComercio As String = ""
                Dim EmailComercio As String = ""
                Dim LenguajeFacComercio As String = ""
                Dim CodImpComercio As String = ""
                Dim DigInicioCodLocal As String = ""

                BuscarConfiguracionComercio(NombreComercio, DireccionComercio, LocalidadComercio, ProvinciaComercio, CodPostalComercio, TelefonoComercio, CondIVAComercio, NroDeCUITComercio, NroIngresosBComercio, EmailComercio, NroSucursalComercio, DigInicioCodLocal, DescripcionIVAComercio, CodImpComercio)

                largo = 50
                ancho = (ancho - 250)
                e.Graphics.DrawString("Catálogo de Artículos N°:" & My.Settings.NCF & "-" & NroVenta.ToString, fuente, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Caja Nº " & NroCaja.ToString & " Nro. Empleado: " & NroCodVendedor.ToString(), fsubtitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), fsubtitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Nro CUIT:" & NroDeCUITComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Ing. Brutos:" & NroIngresosBComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Cond. IVA:" & DescripcionIVAComercio & " " & CodImpComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & Copias, ftitulos, Brushes.Black, ancho, largo)

                largo = 40
                largo = 60
                ancho = 30

                e.Graphics.DrawString(NombreComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString(DireccionComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("(" & CodPostalComercio & ") " & LocalidadComercio & " " & ProvinciaComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Tél: " & TelefonoComercio, ftitulos, Brushes.Black, ancho, largo)
                largo = largo + ftitulos.GetHeight(e.Graphics)
                e.Graphics.DrawString("Email: " & EmailComercio, ftitulos, Brushes.Black, ancho, largo)

                If Not My.Settings.MatrizPuntosInforme Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, ancho - 40, 150)

                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, ancho - 40, 60)   ' Datos del Cliente

                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, ancho - 40, 60)   ' Datos del Cliente
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, ancho - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, ancho - 40, 20)
                End If

                Dim RazonSocialPV As String = ""
                Dim DomicilioProv As String = ""
                Dim LocalidadProv As String = ""
                Dim CondicionIVAProv As String = ""
                Dim ProvinciasProv As String = ""
                Dim TelefoneProv As String = ""
                Dim NroCUITProv As String = ""
                Dim SaldoProv As String = ""
                Dim FechaSaldoProv As String = ""
                Dim nombreprogramaContactoProv As String = ""
                Dim ObservacionesProv As String = ""
                Dim CodImpProv As String = ""
                Dim DescripcionProv As String = ""
                Dim CualquierEmail As String = ""
                Dim Cuit As String = ""
                Dim IngBrutos As String = ""
                Dim MenosPunto As Integer = 15

            End If
        Catch ex As Exception
        End Try
        ' An exception in the block above skips the rest of the header without a message. One in
        ' the block below is reported and puts the catalogue position back to the start.
        Try
            ' linea is the next grid row and Conteo only bounds the loop; each pass of the For
            ' lays out one band of up to three articles.
            For Conteo = linea To CantProd - 1 ' total De la grilla

                ' Pictures of band fila start at y 340 + 240 × fila and its text at 450 + 15 line
                ' heights × fila, so both move down together from band to band.
                AuxLinea = 340 + (fila * 240)
                ' j counts 0, 1 and 2 over the band's articles; unticked rows advance linea
                ' without taking a place.
                While j <= 2
                    ' Passing the last row sets every catalogue counter back and ends the job, so
                    ' the next print starts from the top.
                    If linea > CantProd - 1 Then
                        Seleccion = 0
                        nroPagina = 1
                        fila = 0
                        j = 0
                        linea = 0
                        largo = 0
                        e.HasMorePages = False

                        Exit Sub
                    End If
                    If CBool(DataGrid1.Rows(linea).Cells("Imprimir").Value) Then

                        ' A Null picture leaves the slot empty; otherwise BytesAImagen gets the
                        ' cell value, and Using disposes the image once it is drawn 220 wide and
                        ' 110 high at x 60 + 250 × j.
                        If Not IsDBNull(DataGrid1.Rows(linea).Cells("Imagen").Value) Then

                            Dim IncioImg As Integer = 60 + (j * 250)
                            Dim LargoImg As Integer = 220
                            Dim AnchoImg As Integer = 110

                            Using ImgArticulo As Image = BytesAImagen(DataGrid1.Rows(linea).Cells("Imagen").Value)
                                e.Graphics.DrawImage(ImgArticulo, IncioImg, AuxLinea, LargoImg, AnchoImg)
                            End Using
                        End If


                        largo = 450 + (fila * altolineasfuente * 15)

                        Dim Descrip() As String
                        Descrip = DataGrid1.Rows(linea).Cells("Descripcion").Value.ToString.Split("-")
                        ' Same five-part split and 24-character cuts as the labels, in the
                        ' 10-point font, at x 70 + 250 × j.
                        e.Graphics.DrawString(Trim(Mid(Descrip(0) & "-" & Descrip(1), 1, 24)), fsubtitulos, Brushes.Black, ancho_descrip + (j * 250), largo)
                        largo = largo + altolineasfuente
                        e.Graphics.DrawString(Trim(Mid(Descrip(2), 1, 24)), fsubtitulos, Brushes.Black, ancho_descrip + (j * 250), largo)
                        largo = largo + altolineasfuente
                        e.Graphics.DrawString(Trim(Mid(Descrip(2), 25, 48)), fsubtitulos, Brushes.Black, ancho_descrip + (j * 250), largo)
                        largo = largo + altolineasfuente
                        e.Graphics.DrawString(Trim(Mid(Descrip(3) & "-" & Descrip(4), 1, 24)), fsubtitulos, Brushes.Black, ancho_descrip + (j * 250), largo)
                        largo = largo + altolineasfuente * 3 / 2

                        ' The price is drawn in the 20-point bold font, raised by a sixth of the
                        ' 24-point line height.
                        e.Graphics.DrawString(Format(DataGrid1.Rows(linea).Cells("PrecioFactura").Value, "C" & D), fsubtitulos2, Brushes.Black, ancho_descrip + (j * 250), largo - (altolineasfuente24 / 6))
                        largo = largo + altolineasfuente * 2
                        e.Graphics.DrawString("Cod." & Mid(DataGrid1.Rows(linea).Cells("codbarras").Value.ToString, 1, 15), fsubtitulos, Brushes.Black, ancho_descrip + (j * 250), largo)
                        largo = largo + altolineasfuente
                        Seleccion = Seleccion + 1
                        j = j + 1

                    End If
                    linea = linea + 1


                End While

                fila = fila + 1

                ' After the While, j is 3, so it goes back to 0 for the next band.
                If j >= 2 Then j = 0 'Si llegó al final del array de elementos, reiniciarlo
                If linea > CantProd - 1 Then
                    Seleccion = 0
                    nroPagina = 1
                    fila = 0
                    j = 0
                    linea = 0
                    largo = 0
                    e.HasMorePages = False

                    Exit Sub
                End If

                ' Seleccion counts the articles printed on this page: with every row ticked, three
                ' bands of three reach 9 and start a new page.
                If Seleccion >= 9 Then

                    Seleccion = 0
                    fila = 0
                    j = 0
                    largo = 0
                    nroPagina = nroPagina + 1
                    e.HasMorePages = True
                    Exit For
                End If

            Next
        Catch ex As Exception
            ' After an error the catalogue position goes back to the start and no further page is
            ' requested.
            MsgBox(ex.Message)
            Seleccion = 0
            fila = 0
            j = 0
            linea = 0
            nroPagina = 1
            e.HasMorePages = False
        End Try


    End Sub
    ''' <summary>
    ''' Articles printed so far on the current catalogue page, from 0 up to 9.
    ''' </summary>
    Dim Seleccion As Integer = 0
    ''' <summary>
    ''' Sets the shared j to 0 before the catalogue preview; ImprimirCatalogo_PrintPage continues
    ''' from linea and fila, which it sets back itself when a catalogue ends or fails.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Try
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            Sel = 0
            ImprimirCatalogo.DefaultPageSettings.Landscape = False
            ImprimirCatalogo.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog2.Document = ImprimirCatalogo
            PrintPreviewDialog2.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the catalogue in portrait on the printer chosen in PrintDialog2, which opens on
    ''' My.Settings.Impresora.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        PrintDialog2.AllowSomePages = True
        PrintDialog2.ShowHelp = True
        PrintDialog2.Document = ImprimirCatalogo

        ImprimirCatalogo.PrinterSettings.PrinterName = My.Settings.Impresora

        PrintDialog2.PrinterSettings = ImprimirCatalogo.PrinterSettings

        Dim PrintDocument As DialogResult = PrintDialog2.ShowDialog()

        If PrintDocument = DialogResult.OK Then

            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            Sel = 0
            ImprimirCatalogo.DefaultPageSettings.Landscape = False
            ImprimirCatalogo.PrinterSettings = PrintDialog2.PrinterSettings
            ImprimirCatalogo.Print()

        End If
    End Sub
    Private Sub ExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcel.Click
        ' The picture column at index 4 is hidden only for the export and shown again afterwards.
        DataGrid1.Columns(4).Visible = False
        GenerarExcel(DataGrid1)
        DataGrid1.Columns(4).Visible = True

    End Sub

    ''' <summary>
    ''' Changing the list reloads the grid with the other price column and retitles the price header
    ''' to match.
    ''' </summary>
    Private Sub ListaPrecios_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaPrecios.SelectedIndexChanged
        CargarGrilla()
        ConfigGrid2()
    End Sub
End Class
