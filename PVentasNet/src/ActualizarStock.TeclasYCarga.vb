' Stock-update form whose Load handler fills five lookup tables into autocompleting combo boxes
' and then prepares and loads the grid, while its KeyDown handler maps function keys to actions.
' F12 closes the form. Escape, F1 and F2 clear the search text, reselect the first grid row and
' give focus back to Text1, and F1 and F2 also flip CheckBox1 or CheckBox2 first.
Partial Public Class ActualizarStock
    Inherits System.Windows.Forms.Form

    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label

    Private Sub ActualizarStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim ctl As New Control
        Dim nIdx As Short

        Dim nKeyValue As Short
        Dim nShiftValue As Short

        Dim vAux As Short
        Dim vVec As Object

        nKeyValue = e.KeyCode
        ' Integer division by &H10000 keeps only the modifier bits, so Shift gives 1, Ctrl 2 and
        ' Alt 4; for example, Shift+F1 has KeyData &H10070, which yields 1.
        nShiftValue = e.KeyData \ &H10000

        'lo ejecuto aca para poder tener el ctl

        On Error Resume Next

        'Salgo con la tecla F12
        If nKeyValue = System.Windows.Forms.Keys.F12 Then
            ' Close does not leave the handler, so the later key tests still run, though none of
            ' them match F12.
            Me.Close()
        End If
        'Hago volver a elegir Descripcion con el ESC
        If nKeyValue = System.Windows.Forms.Keys.Escape Then
            ' Focus passes through the grid and then returns to Text1. If the grid has no rows,
            ' Rows(0) raises an error that On Error Resume Next skips.
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight) ' cuando pierde el foco lo ponemos
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

        If nKeyValue = Windows.Forms.Keys.F1 Then
            ' F1 toggles CheckBox1 and then repeats the Escape reset, so a filtered search starts
            ' over from an empty text box.
            If CheckBox1.Checked = True Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight) ' cuando pierde el foco lo ponemos
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
        If nKeyValue = Windows.Forms.Keys.F2 Then
            ' F2 works the same way for CheckBox2. These are separate If blocks, but each key
            ' matches only one of them.
            If CheckBox2.Checked = True Then
                CheckBox2.Checked = False
            Else
                CheckBox2.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight) ' cuando pierde el foco lo ponemos
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
    End Sub

    Private Sub ActualizarStock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each lookup is handled the same way: FillSchema loads the source schema into the
        ' dataset, Fill loads the rows, and the combo box is bound with autocomplete drawn from
        ' its own list items.
        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        Rubro.DataSource = RubrosdbDatatable
        Rubro.DisplayMember = "Rubro"
        Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Blanking Text after binding makes the combo box start empty instead of showing the first
        ' row.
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

        ' The table is emptied, the grid is configured and then the data is loaded, in that order.
        dbDataTable.Clear()

        ConfigGrid()
        CargarGrilla()

    End Sub

End Class
