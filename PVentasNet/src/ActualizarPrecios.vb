' Maintains article costs, margins and three price lists through an editable grid, then writes the
' edits back to the Articulos table and can print them as a paged price list. Load fills the
' filter combos and loads an unfiltered article query into dbDataTable, which is shown through the
' nine fixed columns built by CofigGrid; CargarGrilla later replaces those rows with a
' parameterized, filtered query. Searching, bulk recalculation (Button2) and list copying only
' change grid cells, so nothing reaches the database until GuardarCambios runs one UPDATE per grid
' row. Printing goes through ImprimirArticulos, whose PrintPage handler resumes across pages
' through fields such as linea, nroPagina, copias and the running totals. Most handlers also set
' RegistroActual and Totalregistros to keep the record counter label current.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Data.SqlTypes
Imports System.Data.OleDb
Imports System.ComponentModel
Public Class ActualizarPrecios

    ''' <summary>
    ''' Form-level shortcuts: F12 closes, Escape clears the search box, F1 toggles CheckBox1
    ''' (leading wildcard in the search pattern) and F2 toggles CheckBox2 (search by code instead of
    ''' description). Each one resets the grid selection to the first row and gives focus back to
    ''' Text1.
    ''' </summary>
    Private Sub ActualizarPrecios_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Masking with &HFFFF drops the modifier flags, which Keys keeps above the low 16 bits, so
        ' a key pressed together with Shift, Control or Alt still compares equal to Keys.F12 and
        ' the others.
        Dim KeyCode As Short = (e.KeyCode And &HFFFF)
        ' On Error Resume Next lets the Rows(0) selections below fail silently when the grid has
        ' no rows.
        On Error Resume Next
        If KeyCode = Keys.F12 Then
            Me.Close()
        End If
        If KeyCode = Keys.Escape Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            ' Restores the system highlight colour, undoing the red selection colour that Enter in
            ' Text1 sets when it moves focus into the grid.
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True

            Text1.Focus()
        End If

        If KeyCode = Keys.F1 Then
            ' Changing Checked also raises CheckBox1_CheckedChanged, which clears Text1 and
            ' reselects the first row itself, so the same reset runs twice.
            If CheckBox1.Checked = True Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

        If KeyCode = Keys.F2 Then
            ' Changing Checked raises CheckBox2_CheckedChanged, which also re-sorts the grid by
            ' code or by description before the reset below runs.
            If CheckBox2.Checked = True Then
                CheckBox2.Checked = False
            Else
                CheckBox2.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' dbAdapter is reused by CargarGrilla with a new SelectCommand each time; dbDataTable is the
    ''' one table bound to the grid and holds whatever the last load or filter returned.
    ''' </summary>
    Dim dbAdapter As New OleDb.OleDbDataAdapter 'Manera de Manipular datos en la BD
    Dim dbDataSet As New DataSet
    Dim dbDataTable As New DataTable
    ''' <summary>
    ''' Totalregistros is the row count of the last fill; RegistroActual is the zero-based row shown
    ''' in the counter label, set to -1 when there are no rows so the label reads 0 of 0.
    ''' </summary>
    Dim Totalregistros As Long
    Dim RegistroActual As Long
    Dim vali As New Validar

    ''' <summary>
    ''' These adapters capture the shared dbConnection in field initializers, so that connection
    ''' must already exist when the form instance is created.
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
    ''' Selects distinct descriptions, so the Descripcion combo lists each text once even when
    ''' several articles share it.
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
    ''' A second adapter on Secciones feeds the name-to-code lookup in CargaCodSecciones, leaving
    ''' the table bound to the Seccion combo untouched.
    ''' </summary>
    Dim SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Dim SelSeccionesdbDataset As New DataSet
    Dim SelSeccionesdbDatatable As New DataTable
    Dim SelSeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Code that CargaCodSecciones found for the typed section, or empty when no section filter
    ''' applies.
    ''' </summary>
    Dim CodigoSeccion As String

    ''' <summary>
    ''' Reused for every UPDATE in GuardarCambios; its parameters are cleared and re-added for each
    ''' row.
    ''' </summary>
    Dim cmd As New OleDbCommand

    ''' <summary>
    ''' linea, nroPagina and copias keep the printing position between PrintPage calls: the next
    ''' grid row to print, the page number and the copy number.
    ''' </summary>
    Dim linea_actual As Integer = 0
    Dim linea_producto As Integer = 0
    Dim pagina As Integer = 1
    Dim copias As Integer = 1
    Dim linea As Integer = 0
    Dim nroPagina As Integer = 1
    Dim RegPrecioTotal2 As Decimal = 0
    Dim Compras As Decimal = 0
    Dim Recargo As Decimal = 0
    Dim Bonificacion As Decimal = 0
    Dim DevEnv As Decimal = 0
    Dim TotalVenta As Decimal = 0
    Dim VueltoEfectivo As Decimal = 0
    Dim NumTicket As String = ""
    Dim Pago As Decimal = 0
    Dim Vuelto As Decimal = 0

    ''' <summary>
    ''' Each lookup combo is filled with FillSchema then Fill, autocompletes from its own list
    ''' items, and gets an empty Text so that no filter is preselected.
    ''' </summary>
    Private Sub ActualizarPrecios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' FillSchema puts the schema into the dataset, while the rows go into the separate
        ' DataTable that is bound to the combo.
        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        Rubro.DataSource = RubrosdbDatatable
        Rubro.DisplayMember = "Rubro"
        Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Clearing Text after binding leaves no selected text, which CargarGrilla reads as no
        ' Rubro filter.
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

        dbDataTable.Clear()

        ' Local adapter with the unfiltered query. The select list joins rubro, marca,
        ' description, envase, quantity and unit into one Descripcion text, for example rubro
        ' Bebidas, descripcion Gaseosa, envase Botella, 2.25 and L giving 'Bebidas - <marca> -
        ' Gaseosa - Botella - 2.25 L'. The inner joins leave out any article whose rubro, marca,
        ' envase or unidad code has no match.
        Dim dbAdapter As New OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, " & _
                                              "Articulos.CodBarras, Costo, Utilidades, Articulos.PrecioFactura, Utilidades2, Articulos.PrecioFactura2, Utilidades3, Articulos.PrecioFactura3 from ((((Articulos inner join Rubros " & _
                                              "on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  " & _
                                              "inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro, Marcas.Marca, " & _
                                              "Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection)

        dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
        dbAdapter.Fill(dbDataTable)
        Me.Text = "Actualizar Precios"
        JrBtnNet1.Texto = "Actualizar Precios"


        ' Index 0 makes list 1 the target of Button2 and of printing until the user picks another
        ' list.
        ListaPrecios.SelectedIndex = 0
        ' CofigGrid runs before DataSource is set so its hand-made columns already exist and bind
        ' by DataPropertyName.
        CofigGrid()
        DataGrid1.DataSource = dbDataTable

        ' With rows, RegistroActual is still 0 and the label reads 'Registro: 1 de N'; with none
        ' it becomes -1 and the label reads 'Registro: 0 de 0'.
        Totalregistros = dbDataTable.Rows.Count
        If Totalregistros = 0 Then
            RegistroActual = -1
        End If
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
    End Sub

    ''' <summary>
    ''' Rebuilds nine columns in a fixed order: 0 Descripcion, 1 CodBarras, 2 Costo, 3 Utilidades, 4
    ''' PrecioFactura, 5 Utilidades2, 6 PrecioFactura2, 7 Utilidades3, 8 PrecioFactura3. Button2,
    ''' GuardarCambios and CopiarListas address cells by these positions, so inserting or reordering
    ''' a column changes what they read and write.
    ''' </summary>
    Sub CofigGrid()      'Configuración de Grilla
        DataGrid1.Columns.Clear()               'Limpiamos los encabezados
        ' AutoGenerateColumns stays on, but every field of the article query has a matching
        ' DataPropertyName below, so no extra columns are generated.
        DataGrid1.AutoGenerateColumns = True
        DataGrid1.AutoResizeColumns()
        DataGrid1.AutoResizeRows()
        DataGrid1.ScrollBars = ScrollBars.Both
        DataGrid1.Font = New Font("Microsof Sans Serif", 12)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font.Size, 12)
        ' Each Font assignment replaces the previous one, so the grid ends with a bold version of
        ' its default cell font.
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)
        DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido") ' Nombre de Campo y Nombre de cabecera
        DataGrid1.Columns(0).Name = "Descripcion"
        ' DataPropertyName must equal the alias used in both article queries for the column to
        ' show data.
        DataGrid1.Columns(0).DataPropertyName = "Descripcion"
        DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGrid1.Columns(0).Visible = True
        DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
        DataGrid1.Columns(0).Width = 450
        ' Description and code are read-only; only the Lavender cost, margin and price columns
        ' accept edits.
        DataGrid1.Columns(0).ReadOnly = True

        DataGrid1.Columns.Add("CodBarras", "Código") ' Nombre de Campo y Nombre de cabecera
        DataGrid1.Columns("CodBarras").Name = "CodBarras"
        DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
        DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("CodBarras").Visible = True
        DataGrid1.Columns("CodBarras").Width = 150
        DataGrid1.Columns("CodBarras").ReadOnly = True

        DataGrid1.Columns.Add("Costo", "Costo " & Divisa()) ' Nombre de Campo y Nombre de cabecera
        DataGrid1.Columns("Costo").Name = "Costo"
        DataGrid1.Columns("Costo").DataPropertyName = "Costo"
        ' Money columns use 'C' followed by D as their format, the same pattern the printed
        ' amounts use, and the header shows the text returned by Divisa().
        DataGrid1.Columns("Costo").DefaultCellStyle.Format = "C" & D
        DataGrid1.Columns("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Costo").Visible = True
        DataGrid1.Columns("Costo").ReadOnly = False
        DataGrid1.Columns("Costo").DefaultCellStyle.BackColor = Color.Lavender


        DataGrid1.Columns.Add("Utilidades", "Utilidades %") ' Nombre de Campo y Nombre de cabecera
        DataGrid1.Columns("Utilidades").Name = "Utilidades"
        DataGrid1.Columns("Utilidades").DataPropertyName = "Utilidades"
        ' Margins are plain percentages with two decimals: 25 means 25 %, which is how the
        ' formulas in Button2 use them.
        DataGrid1.Columns("Utilidades").DefaultCellStyle.Format = "0.00"
        DataGrid1.Columns("Utilidades").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Utilidades").Visible = True
        DataGrid1.Columns("Utilidades").ReadOnly = False
        DataGrid1.Columns("Utilidades").DefaultCellStyle.BackColor = Color.Lavender


        DataGrid1.Columns.Add("PrecioFactura", "Precio " & Divisa()) ' Nombre de Campo y Nombre de cabecera
        DataGrid1.Columns("PrecioFactura").Name = "PrecioFactura"
        DataGrid1.Columns("PrecioFactura").DataPropertyName = "PrecioFactura"
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Format = "C" & D
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("PrecioFactura").Visible = True
        DataGrid1.Columns("PrecioFactura").ReadOnly = False
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.BackColor = Color.Lavender

        DataGrid1.Columns.Add("Utilidades2", "Utilidades 2 %") ' Nombre de Campo y Nombre de cabecera
        DataGrid1.Columns("Utilidades2").Name = "Utilidades2"
        DataGrid1.Columns("Utilidades2").DataPropertyName = "Utilidades2"
        DataGrid1.Columns("Utilidades2").DefaultCellStyle.Format = "0.00"
        DataGrid1.Columns("Utilidades2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Utilidades2").Visible = True
        DataGrid1.Columns("Utilidades2").ReadOnly = False
        DataGrid1.Columns("Utilidades2").DefaultCellStyle.BackColor = Color.Lavender

        DataGrid1.Columns.Add("PrecioFactura2", "Precio 2 " & Divisa()) ' Nombre de Campo y Nombre de cabecera
        DataGrid1.Columns("PrecioFactura2").Name = "PrecioFactura2"
        DataGrid1.Columns("PrecioFactura2").DataPropertyName = "PrecioFactura2"
        DataGrid1.Columns("PrecioFactura2").DefaultCellStyle.Format = "C" & D
        DataGrid1.Columns("PrecioFactura2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("PrecioFactura2").Visible = True
        DataGrid1.Columns("PrecioFactura2").ReadOnly = False
        DataGrid1.Columns("PrecioFactura2").DefaultCellStyle.BackColor = Color.Lavender

        DataGrid1.Columns.Add("Utilidades3", "Utilidades 3 %") ' Nombre de Campo y Nombre de cabecera
        DataGrid1.Columns("Utilidades3").Name = "Utilidades3"
        DataGrid1.Columns("Utilidades3").DataPropertyName = "Utilidades3"
        DataGrid1.Columns("Utilidades3").DefaultCellStyle.Format = "0.00"
        DataGrid1.Columns("Utilidades3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Utilidades3").Visible = True
        DataGrid1.Columns("Utilidades3").ReadOnly = False
        DataGrid1.Columns("Utilidades3").DefaultCellStyle.BackColor = Color.Lavender

        DataGrid1.Columns.Add("PrecioFactura3", "Precio 3 " & Divisa()) ' Nombre de Campo y Nombre de cabecera
        DataGrid1.Columns("PrecioFactura3").Name = "PrecioFactura3"
        DataGrid1.Columns("PrecioFactura3").DataPropertyName = "PrecioFactura3"
        DataGrid1.Columns("PrecioFactura3").DefaultCellStyle.Format = "C" & D
        DataGrid1.Columns("PrecioFactura3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("PrecioFactura3").Visible = True
        DataGrid1.Columns("PrecioFactura3").ReadOnly = False
        DataGrid1.Columns("PrecioFactura3").DefaultCellStyle.BackColor = Color.Lavender
    End Sub


    ''' <summary>
    ''' Handles F12 and Escape while Text1 has focus; unlike the form-level handler it checks
    ''' RowCount before selecting row 0 instead of relying on On Error.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        Dim KeyCode As Short = (e.KeyCode And &HFFFF)

        If KeyCode = Keys.F12 Then
            Me.Close()
        End If
        If KeyCode = Keys.Escape Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)

            DataGrid1.Focus()
            If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True

            Text1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus from the search box to the grid so the user can edit the matched row; the
    ''' red selection colour shows that the grid now has the keyboard.
    ''' </summary>
    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        On Error Resume Next

        If KeyAscii = 13 Then
            ' An empty search has selected nothing, so the first row is picked before focus moves.
            If Text1.Text = "" Then
                DataGrid1.Rows(0).Cells(0).Selected = True
            End If
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
            DataGrid1.Focus()

        End If


        ' The character is written back unchanged; Handled is set only for code 0, which
        ' suppresses a null character.
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Incremental search: each change rebuilds a Like pattern from the typed words and selects the
    ''' first grid row, top to bottom, whose description matches, or whose code matches when
    ''' CheckBox2 is checked.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.TextChanged
        ' Cadena is shared with CargarGrilla, which rebuilds it as a SQL filter; here it holds the
        ' Like pattern.
        Cadena = ""
        Select Case Text1.Text
            Case ""

            Case Else

                ' Spaces, commas, periods, colons and tabs all separate words; consecutive
                ' separators give empty pieces, which the loop skips.
                Dim cad() As String = Text1.Text.Split(New [Char]() {" "c, ","c, "."c, ":"c, ControlChars.Tab})
                Dim bcomillas As Boolean
                Dim s As String
                Dim i As Long
                bcomillas = False
                ' Words are joined with a space and each is followed by '*'. Typing 'coca, cola'
                ' gives 'coca* cola*', which must match from the start of the text; with CheckBox1
                ' checked the first word also gets a leading '*', giving '*coca* cola*', so the
                ' match may begin anywhere.
                For Each s In cad
                    If s <> "" Then
                        If bcomillas = True Then
                            Cadena = Cadena & " "
                        Else
                            If CheckBox1.Checked = True Then
                                Cadena = "*" & Cadena
                            End If
                        End If
                        Cadena = Cadena & s & "*"
                        bcomillas = True
                    End If
                Next s

                Try
                ' RegistroActual follows the row being tested, so after a match the counter label
                ' shows that row.
                For i = 0 To DataGrid1.RowCount - 1
                    DataGrid1.ClearSelection()
                    RegistroActual = i
                    If CheckBox2.Checked = True Then
                        ' Both sides are upper-cased, which makes the Like comparison
                        ' case-insensitive whatever Option Compare is in effect.
                        If UCase(DataGrid1.Rows(i).Cells("CodBarras").Value.ToString) Like UCase(Cadena) Then
                            DataGrid1.Refresh()
                            DataGrid1.Rows(i).Cells(0).Selected = True
                            Exit For
                        End If
                    Else
                        If UCase(DataGrid1.Rows(i).Cells("Descripcion").Value.ToString) Like UCase(Cadena) Then ' Like Permite buscar o filtrar por el carácter "*"
                            DataGrid1.Refresh()
                            DataGrid1.Rows(i).Cells(0).Selected = True
                            Exit For
                        End If
                    End If

                    ' Reached only when the last row did not match, because a match exits the loop
                    ' first. The message is shown and the last typed character is removed;
                    ' assigning Text1.Text raises this handler again, so the search reruns with
                    ' the shorter text.
                    If RegistroActual + 1 = Totalregistros Then
                        MsgBox("No se encontraron Registros", MsgBoxStyle.Information)
                        DataGrid1.ClearSelection()
                        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
                        DataGrid1.Focus()
                        DataGrid1.Rows(0).Cells(0).Selected = True
                        ' A one-character search with no match leaves the text empty, which the
                        ' Case "" branch accepts without searching.
                        Text1.Text = Text1.Text.Remove((Text1.Text.Length - 1))
                        Text1.SelectionStart = Text1.Text.Length
                        Text1.Focus()
                    End If

                Next i
                Catch ex As ArgumentException
                End Try
                If Totalregistros = 0 Then
                    RegistroActual = -1
                End If
                JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

        End Select
    End Sub

    Private Sub DataGrid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

    End Sub

    ''' <summary>
    ''' Keeps the counter label on whichever row the grid's current cell moves to, whether by click
    ''' or by keyboard.
    ''' </summary>
    Private Sub DataGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter
        RegistroActual = DataGrid1.CurrentRow.Index
        If Totalregistros = 0 Then
            RegistroActual = -1
        End If
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
    End Sub

    ''' <summary>
    ''' Runs when the grid cannot store a value in its bound column, for example text typed into a
    ''' Costo cell; it shows a message and then sends the ^Z key sequence to the focused control.
    ''' </summary>
    Private Sub DataGrid1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid1.DataError
        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")
    End Sub

    Private Sub DataGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid1.KeyDown

    End Sub

    ''' <summary>
    ''' The shared Sel value is set to 9 only while ItemSel is open; after the dialog is disposed,
    ''' Salida decides whether NroItem is copied into Proveedor, and Sel goes back to 0.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then Proveedor.Text = NroItem
        Sel = 0
    End Sub

    ''' <summary>
    ''' Clears all six filters before reloading, which brings back every article that the joins
    ''' return.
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

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Rebuilds dbDataTable from the article query plus whichever filters are filled in.
    ''' CargaCodSecciones runs first so CodigoSeccion is current. Each non-empty filter adds one '
    ''' and ... = ? ' clause to Cadena and, further down, one parameter, in the same order, because
    ''' OLE DB binds ? placeholders by position and ignores the parameter names.
    ''' </summary>
    Sub CargarGrilla()
        Try
            CargaCodSecciones()
            'Inicializo las variable Cadena
            Cadena = IIf(CodigoSeccion = "", "", " and CodSeccion = ? ") & IIf(Rubro.Text = "", "", " and Rubro = ? ") & _
            IIf(Marca.Text = "", "", " and Marca = ? ") & IIf(Envase.Text = "", "", " and Envase = ? ") & _
            IIf(Proveedor.Text = "", "", " and CodProveedor = ? ") & IIf(Descripcion.Text = "", "", " and Descripcion = ? ")

            ' The condition "rubro >= ''" gives a base clause, so each filter in Cadena can be
            ' appended starting with " and ". The select list and its aliases must match the one
            ' in ActualizarPrecios_Load, because the grid columns bind to these names.
            Dim dbCommand As New OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, " & _
                                              "Articulos.CodBarras, Costo, Utilidades, Articulos.PrecioFactura, Utilidades2, Articulos.PrecioFactura2, Utilidades3, Articulos.PrecioFactura3 from ((((Articulos inner join Rubros " & _
                                              "on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  " & _
                                              "inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) where rubro >= '' " & Cadena & " order by rubros.rubro, Marcas.Marca, " & _
                                              "Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection)

            ' Example: Rubro 'Bebidas' and Proveedor '12' give Cadena ' and Rubro = ?  and
            ' CodProveedor = ? ', and the Adds below then run in that order, 'Bebidas' first and
            ' 12 second.
            dbCommand.Parameters.Clear()

            ' Section and supplier are compared by numeric code, through Val, so supplier text
            ' that is not a number becomes 0. Rubro, marca, envase and descripcion are compared by
            ' their displayed name text.
            If CodigoSeccion <> "" Then
                dbCommand.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = Val(CodigoSeccion)
            End If


            If Rubro.Text <> "" Then
                dbCommand.Parameters.Add("@CodRubro", OleDbType.WChar, 60).Value = Rubro.Text
            End If

            If Marca.Text <> "" Then
                dbCommand.Parameters.Add("@CodMarca", OleDbType.WChar, 60).Value = Marca.Text
            End If

            If Envase.Text <> "" Then
                dbCommand.Parameters.Add("@Envase", OleDbType.WChar, 60).Value = Envase.Text
            End If

            If Proveedor.Text <> "" Then
                dbCommand.Parameters.Add("@Proveedor", OleDbType.SmallInt).Value = Val(Proveedor.Text)
            End If

            If Descripcion.Text <> "" Then
                dbCommand.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
            End If

            ' Clearing keeps the same DataTable instance, so the grid binding stays in place while
            ' Fill adds the new rows.
            dbDataTable.Clear()

            'Asignamos al dataAdapter el dbCommand configurado
            dbAdapter.SelectCommand = dbCommand

            dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
            dbAdapter.Fill(dbDataTable)

            DataGrid1.DataSource = dbDataTable
            Totalregistros = dbDataTable.Rows.Count
            ' When no rows match, RegistroActual becomes -1 so the label reads 'Registro: 0 de 0'.
            If Totalregistros = 0 Then
                RegistroActual = -1
            End If
            JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
        Catch ex As Exception
            ' Errors are only reported; the grid keeps whatever dbDataTable holds at the point of
            ' failure.
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the checked operations to every loaded row, in this order within each row:
    ''' percentage change, fixed value, price from cost and margin, margin from price and cost, cost
    ''' from price and margin. Later steps read the cells that earlier steps just wrote, so checking
    ''' several options chains them. Only the grid changes; GuardarCambios writes the values to the
    ''' database.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Becomes True when any single step throws, and then triggers the warning after the loop;
        ' that step's cell keeps its old value.
        Dim NoHayError As Boolean
        Try
            Dim i As Long
            For i = 0 To dbDataTable.Rows.Count - 1
                RegistroActual = i
                ' Selecting the cost cell and pumping messages with DoEvents lets the grid repaint
                ' as the loop moves through many rows.
                DataGrid1.Rows(i).Cells(2).Selected = True
                Application.DoEvents()

                If AplicarPorcentaje.Checked = True Then
                    If Costos.Checked = True Then
                        Try
                            ' Percentage change: cost 200 with Porcentaje 10 gives 200 * 110 / 100
                            ' = 220; a Porcentaje of -10 gives 180.
                            DataGrid1.Rows(i).Cells(2).Value = (DataGrid1.Rows(i).Cells(2).Value * (100 + CDec(Porcentaje.Text))) / 100
                        Catch ex As Exception
                            NoHayError = True
                        End Try

                    End If

                    If Precios.Checked = True Then
                        Try
                            ' ListaPrecios index 0, 1 or 2 picks price column 4, 6 or 8; any other
                            ' index falls back to list 1.
                            Select Case ListaPrecios.SelectedIndex
                                Case 0
                                    DataGrid1.Rows(i).Cells(4).Value = (DataGrid1.Rows(i).Cells(4).Value * (100 + CDec(Porcentaje.Text))) / 100
                                Case 1
                                    DataGrid1.Rows(i).Cells(6).Value = (DataGrid1.Rows(i).Cells(6).Value * (100 + CDec(Porcentaje.Text))) / 100
                                Case 2
                                    DataGrid1.Rows(i).Cells(8).Value = (DataGrid1.Rows(i).Cells(8).Value * (100 + CDec(Porcentaje.Text))) / 100
                                Case Else
                                    DataGrid1.Rows(i).Cells(4).Value = (DataGrid1.Rows(i).Cells(4).Value * (100 + CDec(Porcentaje.Text))) / 100
                            End Select
                        Catch ex As Exception
                            NoHayError = True
                        End Try


                    End If

                    If Utilidades.Checked = True Then
                        Try
                            ' Same list choice for margins: columns 3, 5 or 7.
                            Select Case ListaPrecios.SelectedIndex
                                Case 0
                                    DataGrid1.Rows(i).Cells(3).Value = (DataGrid1.Rows(i).Cells(3).Value * (100 + CDec(Porcentaje.Text))) / 100
                                Case 1
                                    DataGrid1.Rows(i).Cells(5).Value = (DataGrid1.Rows(i).Cells(5).Value * (100 + CDec(Porcentaje.Text))) / 100
                                Case 2
                                    DataGrid1.Rows(i).Cells(7).Value = (DataGrid1.Rows(i).Cells(7).Value * (100 + CDec(Porcentaje.Text))) / 100
                                Case Else
                                    DataGrid1.Rows(i).Cells(3).Value = (DataGrid1.Rows(i).Cells(3).Value * (100 + CDec(Porcentaje.Text))) / 100
                            End Select
                        Catch ex As Exception
                            NoHayError = True
                        End Try
                    End If

                End If

                ' A fixed value replaces the checked columns with Valor in every row; if
                ' AplicarPorcentaje is also checked, this overwrites the percentage result just
                ' computed.
                If AplicarValorFijo.Checked = True Then
                    If Costos.Checked = True Then
                        Try
                            DataGrid1.Rows(i).Cells(2).Value = CDec(Valor.Text)
                        Catch ex As Exception
                            NoHayError = True
                        End Try

                    End If

                    If Precios.Checked = True Then
                        Try
                            Select Case ListaPrecios.SelectedIndex
                                Case 0
                                    DataGrid1.Rows(i).Cells(4).Value = CDec(Valor.Text)
                                Case 1
                                    DataGrid1.Rows(i).Cells(6).Value = CDec(Valor.Text)
                                Case 2
                                    DataGrid1.Rows(i).Cells(8).Value = CDec(Valor.Text)
                                Case Else
                                    DataGrid1.Rows(i).Cells(4).Value = CDec(Valor.Text)
                            End Select
                        Catch ex As Exception
                            NoHayError = True
                        End Try
                    End If

                    If Utilidades.Checked = True Then

                        Try
                            Select Case ListaPrecios.SelectedIndex
                                Case 0
                                    DataGrid1.Rows(i).Cells(3).Value = CDec(Valor.Text)
                                Case 1
                                    DataGrid1.Rows(i).Cells(5).Value = CDec(Valor.Text)
                                Case 2
                                    DataGrid1.Rows(i).Cells(7).Value = CDec(Valor.Text)
                                Case Else
                                    DataGrid1.Rows(i).Cells(3).Value = CDec(Valor.Text)
                            End Select
                        Catch ex As Exception
                            NoHayError = True
                        End Try

                    End If
                End If

                If CalculaPrecios.Checked = True Then
                    Try
                        Select Case ListaPrecios.SelectedIndex
                            Case 0
                                ' Price from cost and margin: cost 200 and margin 25 give 200 *
                                ' 125 / 100 = 250.
                                DataGrid1.Rows(i).Cells(4).Value = (DataGrid1.Rows(i).Cells(2).Value * (100 + DataGrid1.Rows(i).Cells(3).Value)) / 100
                            Case 1
                                DataGrid1.Rows(i).Cells(6).Value = (DataGrid1.Rows(i).Cells(2).Value * (100 + DataGrid1.Rows(i).Cells(5).Value)) / 100
                            Case 2
                                DataGrid1.Rows(i).Cells(8).Value = (DataGrid1.Rows(i).Cells(2).Value * (100 + DataGrid1.Rows(i).Cells(7).Value)) / 100
                            Case Else
                                DataGrid1.Rows(i).Cells(4).Value = (DataGrid1.Rows(i).Cells(2).Value * (100 + DataGrid1.Rows(i).Cells(3).Value)) / 100

                        End Select
                    Catch ex As Exception
                        NoHayError = True
                    End Try

                End If

                If CalculaUtilidades.Checked = True Then
                    Try
                        Select Case ListaPrecios.SelectedIndex
                            Case 0
                                ' Margin from price and cost: 250 / 200 = 1.25, minus 1, times 100
                                ' gives 25. A zero cost makes this step throw, which only sets
                                ' NoHayError.
                                DataGrid1.Rows(i).Cells(3).Value = ((DataGrid1.Rows(i).Cells(4).Value / DataGrid1.Rows(i).Cells(2).Value) - 1) * 100
                            Case 1
                                DataGrid1.Rows(i).Cells(5).Value = ((DataGrid1.Rows(i).Cells(6).Value / DataGrid1.Rows(i).Cells(2).Value) - 1) * 100
                            Case 2
                                DataGrid1.Rows(i).Cells(7).Value = ((DataGrid1.Rows(i).Cells(8).Value / DataGrid1.Rows(i).Cells(2).Value) - 1) * 100
                            Case Else
                                DataGrid1.Rows(i).Cells(3).Value = ((DataGrid1.Rows(i).Cells(4).Value / DataGrid1.Rows(i).Cells(2).Value) - 1) * 100
                        End Select

                    Catch ex As Exception
                        NoHayError = True
                    End Try
                End If

                If CalculaCostos.Checked = True Then
                    Try
                        Select Case ListaPrecios.SelectedIndex
                            Case 0
                                ' Cost from price and margin, the inverse of the price formula:
                                ' 250 / (1 + 25 / 100) = 200.
                                DataGrid1.Rows(i).Cells(2).Value = DataGrid1.Rows(i).Cells(4).Value / (1 + (DataGrid1.Rows(i).Cells(3).Value / 100))
                            Case 1
                                DataGrid1.Rows(i).Cells(2).Value = DataGrid1.Rows(i).Cells(6).Value / (1 + (DataGrid1.Rows(i).Cells(5).Value / 100))
                            Case 2
                                DataGrid1.Rows(i).Cells(2).Value = DataGrid1.Rows(i).Cells(8).Value / (1 + (DataGrid1.Rows(i).Cells(7).Value / 100))
                            Case Else
                                DataGrid1.Rows(i).Cells(2).Value = DataGrid1.Rows(i).Cells(4).Value / (1 + (DataGrid1.Rows(i).Cells(3).Value / 100))
                        End Select
                    Catch ex As Exception
                        NoHayError = True
                    End Try
                End If
            Next i

            DataGrid1.Refresh()
            ' On an empty grid Rows(0) throws, and the outer Catch shows the exception text.
            DataGrid1.Rows(0).Cells(0).Selected = True

            If NoHayError = True Then
                MsgBox("¡Agunos Datos no se Actualizaron, puede ser que haya aplicado un porcentaje o un calculo sobre un valor inexistente o nulo!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            If NoHayError = True Then
                MsgBox("¡Agunos Datos no se Actualizaron, puede ser que haya aplicado un porcentaje o un calculo sobre un valor inexistente o nulo!")
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Reloads after saving so the grid shows what the database now holds; GuardarCambios returns
    ''' False only when the user answers No.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If GuardarCambios() Then CargarGrilla()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes every grid row back to Articulos, matching rows by CodBarras, after asking for
    ''' confirmation. It reads the grid cells by position (2 to 8 for the values, 1 for the code),
    ''' so any value visible in the grid is saved, whether it was typed in, computed by Button2 or
    ''' copied by CopiarListas.
    ''' </summary>
    Function GuardarCambios() As Boolean
        Dim Respuesta As Byte
        Respuesta = MsgBox("Se guardarán todos los cambios hechos en la Grilla en el Total de Registros Filtrados, ¿Continuar?", MsgBoxStyle.YesNo)

        ' Answering No leaves the database untouched and keeps the grid edits in place.
        If Respuesta = vbNo Then Return False

        Try
            cmd.CommandType = CommandType.Text
            cmd.Connection = dbConnection
            ' The shared dbConnection is opened once for all rows and closed after the loop, or in
            ' the Catch if something outside the per-row Try fails.
            dbConnection.Open()
            Dim i As Long
            For i = 0 To dbDataTable.Rows.Count - 1
                Try
                    RegistroActual = i
                    ' Values are bound by position, so the Add order must follow the column order
                    ' in the UPDATE text: seven values, then CodBarras for the WHERE.
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@Costo", OleDbType.Currency).Value = DataGrid1.Rows(i).Cells(2).Value
                    cmd.Parameters.Add("@Utilidades", OleDbType.Single).Value = DataGrid1.Rows(i).Cells(3).Value
                    cmd.Parameters.Add("@PrecioFactura", OleDbType.Currency).Value = DataGrid1.Rows(i).Cells(4).Value

                    cmd.Parameters.Add("@Utilidades2", OleDbType.Single).Value = DataGrid1.Rows(i).Cells(5).Value
                    cmd.Parameters.Add("@PrecioFactura2", OleDbType.Currency).Value = DataGrid1.Rows(i).Cells(6).Value
                    cmd.Parameters.Add("@Utilidades3", OleDbType.Single).Value = DataGrid1.Rows(i).Cells(7).Value
                    cmd.Parameters.Add("@PrecioFactura3", OleDbType.Currency).Value = DataGrid1.Rows(i).Cells(8).Value

                    ' CodBarras is the row key here; every article sharing that code receives the
                    ' same values.
                    cmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = DataGrid1.Rows(i).Cells(1).Value
                    cmd.CommandText = "UPDATE Articulos SET Costo=?, Utilidades=? , PrecioFactura=?, Utilidades2=?, PrecioFactura2=@PrecioFactura2, Utilidades3=?, PrecioFactura3=? WHERE CodBarras=?"
                    cmd.ExecuteNonQuery()

                Catch ex As Exception
                    ' A failing row is reported and the loop continues, so one bad row does not
                    ' stop the others from being saved.
                    MsgBox(ex.Message)
                End Try
                If Totalregistros = 0 Then
                    RegistroActual = -1
                End If
                JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
            Next

            dbConnection.Close()

        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
        ' Returns True after any attempt, even when rows failed, so the caller always reloads.
        Return True
    End Function

    ''' <summary>
    ''' Shows the built-in usage help: filter, edit cells or use the bulk options with Aplicar, then
    ''' save with 'Guardar Cambios'.
    ''' </summary>
    Private Sub JrBtnNet15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet15.Click
        MsgBox("- Para Cambiar el Costos, Utilidades o precios se procede de la siguiente forma: Después de aplicar los filtros " & _
        "necesarios para ajustar la selección a lo requerido, procedemos a cambiar en la grilla el Costo, las Utilidades o el Precio " & _
        "y dando 'Enter' confirmamos y pasamos al inmadiato inferiror en la columna. Para que los cambios realizados sean permanentes debemos presionar 'Guardar Cambios' y " & _
        "para imprimir el listado, 'Imprimir'. Otra forma es utilizar las opciones de Actualizar Precios (porcentage, valor fijo, etc.) y luego el botón Aplicar.", MsgBoxStyle.Information, "Ayuda del actualizador de Precios")
    End Sub

    Private Sub JrBtnNet14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet14.Click

    End Sub

    ''' <summary>
    ''' Switching between description and code search clears the search and selects the first row.
    ''' It also sorts the grid by the column that will be searched, so the linear search meets
    ''' matches in that column's order.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)

        DataGrid1.Focus()
        If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True
        If CheckBox2.Checked = True Then
            DataGrid1.Sort(DataGrid1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        Else
            DataGrid1.Sort(DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End If
        Text1.Focus()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(System.Drawing.KnownColor.Highlight)

        DataGrid1.Focus()
        If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True

        Text1.Focus()
    End Sub

    ''' <summary>
    ''' Running print totals kept across PrintPage calls: Preciototal and Cantidad, which sums
    ''' costs, cover the whole listing, while SubTotal covers the current page.
    ''' </summary>
    Dim Preciototal As Decimal = 0
    Dim Cantidad As Decimal = 0
    Dim Total As Decimal
    Dim Stock As Single = 0
    Dim Precio As Decimal = 0
    Dim SubTotal As Decimal = 0

    ''' <summary>
    ''' Called once per printed page; ImprimeArticulos sets e.HasMorePages to decide whether another
    ''' call follows.
    ''' </summary>
    Private Sub ImprimirArticulos_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirArticulos.PrintPage
        ImprimeArticulos(e)
    End Sub

    ''' <summary>
    ''' Fills the ByRef outputs from the first row of ConfigComercio, then looks up that row's
    ''' CondIVA in IVAVendedor to fill Descripcion and CodImp.
    ''' </summary>
    Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim dbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim dbDataTable As New DataTable
        Dim dbDataRow() As DataRow
        Try
            dbDataTable.Clear()
            dbAdapter.Fill(dbDataTable)
            ' Select with no filter returns every row as an array; with an empty ConfigComercio
            ' table the reads of element 0 below throw, and the Catch reports them.
            dbDataRow = dbDataTable.Select

            If Not dbDataRow Is Nothing Then
                Razonsocial = dbDataRow(0).Item("RazonSocial")
                Direccion = dbDataRow(0).Item("Direccion")
                Localidad = dbDataRow(0).Item("Localidad")
                Provincia = dbDataRow(0).Item("Provincia")
                CodPostal = dbDataRow(0).Item("CodPostal")
                Telefono = dbDataRow(0).Item("Telefono")
                CondIVA = dbDataRow(0).Item("CondIVA")
                NroDeCUIT = dbDataRow(0).Item("NroDeCUIT")
                NroIngresosBrutos = dbDataRow(0).Item("NroIngresosBrutos")
                Email = dbDataRow(0).Item("Email")
                Sucursal = dbDataRow(0).Item("Sucursal")
                ' Only DigitosInicioCodLocal goes through ToString; the other fields are assigned
                ' directly, so a null in any of them raises an exception that ends the lookup in
                ' the Catch.
                DigitosInicioCodLocal = dbDataRow(0).Item("DigitosInicioCodLocal").ToString

                Dim dbAdapter2 As New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)
                Dim dbDataTable2 As New DataTable
                Dim dbDataRow2 As DataRow
                dbDataTable2.Clear()
                dbAdapter2.Fill(dbDataTable2)

                ' Making Codigo the primary key enables Rows.Find; if no IVAVendedor row has
                ' Codigo equal to CondIVA, Descripcion and CodImp keep their incoming values.
                Dim PrimaryKeyColumns(1) As DataColumn
                PrimaryKeyColumns(0) = dbDataTable2.Columns("Codigo")
                dbDataTable2.PrimaryKey = PrimaryKeyColumns
                With dbDataTable2.Rows
                    dbDataRow2 = .Find(CondIVA)
                End With
                If Not IsNothing(dbDataRow2) Then
                    With dbDataRow2
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
            MsgBox("Error en datos de Comercio")
        End Try
    End Sub

    ''' <summary>
    ''' Draws one page of the price list per call. The header is drawn on every page because
    ''' LineasPagina starts at 0 on each call. Rows are then drawn from linea onward until the page
    ''' fills or the list ends, and the fields linea, nroPagina, copias, SubTotal, Preciototal and
    ''' Cantidad carry the progress to the next call.
    ''' </summary>
    Public Sub ImprimeArticulos(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim tnormal As New Font("arial", 10, FontStyle.Regular)                     'Tipo de Fuentes
        Dim r As Integer
        Dim TamLinea As Integer
        Dim TotalPaginas As Integer
        Dim Paginas, Lineas As Integer
        Dim LineasPagina As Integer
        Dim Incremento As Integer
        Dim TamañoFuente As Integer
        Dim PasoLineas As Integer

        Lineas = 0
        Paginas = 1
        PasoLineas = 0
        ' The font size from settings sets the detail row height (altonj) and the column shift
        ' computed further down.
        TamañoFuente = My.Settings.TamañoFuente.SizeInPoints
        Incremento = 15
        Lineas = DataGrid1.RowCount
        ' PasoLineas is the largest number of rows per page: 18 with Apaisada, 9 when MediaHoja is
        ' set and the list is short enough, otherwise 30. With MediaHoja and a font size of 8,
        ' lists of up to 12 rows use the half-sheet layout, where Paginas 2 halves the usable
        ' height.
        If My.Settings.Apaisada = True Then
            PasoLineas = 18
            Incremento = 50
        Else
            If My.Settings.MediaHoja = True Then
                If Lineas <= (20 - TamañoFuente) Then
                    Paginas = 2
                    PasoLineas = 9
                    Incremento = 15
                Else
                    PasoLineas = 30
                    Incremento = 50
                End If
            Else
                PasoLineas = 30
                Incremento = 50
            End If
        End If
        With e.MarginBounds
            r = .Top                                                        'establece el margen de arriba
        End With
        LineasPagina = 0
        With e.PageSettings.Bounds
            ' TamLinea is the page width less 15; a Letter portrait page, 850 wide in hundredths
            ' of an inch, gives 835.
            TamLinea = .Width - 15
        End With
        With e.PageSettings.Bounds
            ' TotalPaginas is the usable bottom edge. A Letter page 1100 high, with Paginas 1 and
            ' Incremento 50, gives 1050, so the footer bars sit from 980 to 1040 and rows break
            ' once r reaches 960; with Paginas 2 it is 1100 / 2 - 15 = 535.
            TotalPaginas = .Height / Paginas - Incremento
        End With

        'Definiendo Tipos de letras
        Dim Formatocadena As New SolidBrush(Color.Black)
        Dim tNegrita8 As New Font("arial", TamañoFuente, FontStyle.Regular)
        Dim tNegrita12 As New Font("arial", 9, FontStyle.Bold)
        Dim tNegrita14 As New Font("arial", 10, FontStyle.Regular)
        Dim tNegrita20 As New Font("arial", 20, FontStyle.Bold)
        Dim altonj As Single = tNegrita8.GetHeight(e.Graphics)
        Dim altonjCap As Single = tNegrita12.GetHeight(e.Graphics)
        ' Descrip widens the description column: desp is half the row font size, and TotDes =
        ' Descrip * desp shifts every later column right. A font size of 8 gives desp 4; with
        ' Descrip 10, TotDes is 40, the code column starts at x 240, and descriptions are cut to
        ' 20 + 10 = 30 characters.
        Dim Descrip As Integer = My.Settings.MC
        Dim desp, TotDes As Integer
        desp = tNegrita8.SizeInPoints / 2
        TotDes = Descrip * desp
        Dim CentroX As Integer = TamLinea / 2             'Establece el Punto x  para centrar
        Try
            'Esta parte del codigo imprime la cabecera del informe una vez por pagina
            If LineasPagina = 0 Then
                Dim Imagen As Image = Nothing
                ' The image logo is read from ImagenLogo.tmp in the application folder only when
                ' SeleccionLogo is set and the file exists. When SeleccionLogo is off, the Logo
                ' text setting is drawn, or NOMBREPrograma when Logo is empty; when SeleccionLogo
                ' is on but the file is missing, no logo is drawn.
                If My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") = True Then
                    Imagen = Image.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")
                    If Not IsNothing(Imagen) Then
                        e.Graphics.DrawImage(Imagen, CentroX - 150, 50, 300, 100)
                        If My.Settings.MarcadeAgua = True Then
                            Dim imgAtt As New ImageAttributes()
                            ' Colour matrix for the watermark: the first three rows keep red,
                            ' green and blue, the fourth halves alpha, and the fifth row adds 0.5
                            ' to each colour channel, so the copy comes out lighter and half
                            ' transparent.
                            Dim colorMatrix As New ColorMatrix(New Single()() { _
                                              New Single() {1, 0, 0, 0, 0}, _
                                              New Single() {0, 1, 0, 0, 0}, _
                                              New Single() {0, 0, 1, 0, 0}, _
                                              New Single() {0, 0, 0, 0.5, 0}, _
                                              New Single() {0.5, 0.5, 0.5, 0, 0} _
                                           })
                            imgAtt.SetColorMatrix(colorMatrix, ColorMatrixFlag.[Default], ColorAdjustType.[Default])
                            Dim wid As Integer = Imagen.Width
                            Dim hgt As Integer = Imagen.Height
                            ' The watermark fills the body area, from a sixth of the page height
                            ' plus 150 down to 250 above TotalPaginas, and stretches the whole
                            ' source image into it.
                            Dim Pos As Integer = e.PageBounds.Height / 6
                            e.Graphics.DrawImage(Imagen, New Rectangle(40, Pos + 150, TamLinea - 75, TotalPaginas - Pos - 250), _
                                                 0, 0, wid, hgt, GraphicsUnit.Pixel, imgAtt)
                        End If
                        ' Disposing releases the image file, which Image.FromFile keeps locked,
                        ' before the next page loads it again.
                        Imagen.Dispose()
                    End If
                Else : If My.Settings.SeleccionLogo = False Then
                        If My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo) Then
                            Dim ColorLogoFore As New SolidBrush(My.Settings.ColorLogoFore)
                            ' The X position roughly centres the text by subtracting half its
                            ' length times the font's point size.
                            e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, ColorLogoFore, CentroX - ((My.Settings.Logo.Length / 2) * My.Settings.FuenteLogo.SizeInPoints), 80)
                        Else
                            e.Graphics.DrawString(NOMBREPrograma, tnormal, Formatocadena, CentroX - NOMBREPrograma.Length / 2 * tnormal.SizeInPoints, 100)
                            r = r + altonj
                        End If
                    End If
                End If
                Dim NFactCliente As String = "Listado de Precios"
                Dim ajuste As Single
                ' ajuste estimates half the title width as 3/8 of length times point size: 18
                ' characters at 20 points give 135, so the title starts 135 left of the centre.
                ajuste = (NFactCliente.Length * tNegrita20.SizeInPoints) * 3 / 8
                e.Graphics.DrawString(NFactCliente, tNegrita20, Brushes.Black, (TamLinea / 2) - ajuste, 250)
                Dim razon, calle, localidad, Provincia, telefono, CondIVA, codimp, CodPostal As String
                Dim Sucursal, NroDeCUIT, NroIngresosbrutos, Email, descripcion, DigitosInicioCodLocal As String
                razon = ""
                calle = ""
                localidad = ""
                Provincia = ""
                CodPostal = ""
                telefono = ""
                CondIVA = ""
                NroDeCUIT = ""
                NroIngresosbrutos = ""
                Email = ""
                Sucursal = ""
                DigitosInicioCodLocal = ""
                descripcion = ""
                codimp = ""
                ' The empty strings are filled through ByRef; if the lookup fails they stay empty
                ' and print as blank fields.
                BuscarConfiguracionComercio(razon, calle, localidad, Provincia, CodPostal, telefono, CondIVA, NroDeCUIT, NroIngresosbrutos, Email, Sucursal, DigitosInicioCodLocal, descripcion, codimp)

                r = 50
                ' CentroX is reused as the left edge of the right-hand header block, 260 before
                ' the line end.
                CentroX = TamLinea - 260
                e.Graphics.DrawString("Listado de Precios N°:" & My.Settings.NCF & "-" & NroVenta.ToString, tnormal, Formatocadena, CentroX, r)
                r = r + altonjCap
                e.Graphics.DrawString("Caja Nº " & NroCaja.ToString & " Nro. Empleado: " & NroCodVendedor.ToString, tNegrita14, Formatocadena, CentroX, r)
                r = r + altonjCap
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), tNegrita14, Formatocadena, CentroX, r)
                r = r + altonjCap
                e.Graphics.DrawString("Nro CUIT:" & NroDeCUIT, tNegrita12, Brushes.Black, CentroX, r)
                r = r + altonjCap
                e.Graphics.DrawString("Ing. Brutos:" & NroIngresosbrutos, tNegrita12, Brushes.Black, CentroX, r)
                r = r + altonjCap
                e.Graphics.DrawString("Cond. IVA:" & CondIVA & " " & descripcion, tNegrita12, Brushes.Black, CentroX, r)
                r = r + altonjCap
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, tNegrita12, Brushes.Black, CentroX, r)
                r = 40
                r = 60
                e.Graphics.DrawString(razon, tNegrita12, Brushes.Black, 35, r)
                r = r + altonjCap
                e.Graphics.DrawString(calle, tNegrita12, Brushes.Black, 35, r)
                r = r + altonjCap
                e.Graphics.DrawString("(" & CodPostal & ") " & localidad & " " & Provincia, tNegrita12, Brushes.Black, 35, r)
                r = r + altonjCap
                e.Graphics.DrawString("Tél: " & telefono, tNegrita12, Brushes.Black, 35, r)
                r = r + altonjCap
                e.Graphics.DrawString("Email: " & Email, tNegrita12, Brushes.Black, 35, r)

                'Imprime el Marco del Resumen inicial (Podemos eliminarlo si hace tandar la impresión)
                If My.Settings.MatrizPuntosInforme = False Then
                    ' The boxes frame the page: commerce block 20 to 170, supplier block 170 to
                    ' 230, title 230 to 290, the shaded heading bar 290 to 310, and three footer
                    ' bars starting at TotalPaginas - 70. They are skipped when
                    ' MatrizPuntosInforme is set.
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, TamLinea - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, TamLinea - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, TamLinea - 40, 60)

                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, TamLinea - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, TamLinea - 40, 20)

                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, TotalPaginas - 70, TamLinea - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, TotalPaginas - 70, TamLinea - 40, 20)

                    e.Graphics.DrawRectangle(Pens.Black, 20, TotalPaginas - 50, TamLinea - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, TotalPaginas - 30, TamLinea - 40, 20)
                End If

                Dim nrCliente, DomicilioCliente, CondIVAtext, NroDeCUITCliente, DeudorCliente As String
                Dim FechaProximoPago, NombreContactoCliente, ObservacionesCliente, CondIVACliente, DescripcionCliente As String
                nrCliente = ""
                DomicilioCliente = ""
                CondIVAtext = ""
                NroDeCUITCliente = ""
                DeudorCliente = ""
                FechaProximoPago = ""
                NombreContactoCliente = ""
                ObservacionesCliente = ""
                CondIVACliente = ""
                DescripcionCliente = ""

                ' Supplier data is printed only when the Proveedor filter is filled. The call
                ' reuses localidad, Provincia, telefono and Email and overwrites the commerce
                ' values, which were already drawn above, so this block must stay after them.
                If Proveedor.Text <> "" Then
                    BuscarProveedor(CInt(Val(Proveedor.Text)), nrCliente, DomicilioCliente, localidad, Provincia, telefono, CondIVAtext, NroDeCUITCliente, Email, DeudorCliente, FechaProximoPago, NombreContactoCliente, ObservacionesCliente, DescripcionCliente, codimp)

                    r = 175
                    e.Graphics.DrawString("Proveedor: " & Proveedor.Text & " " & nrCliente, tNegrita14, Formatocadena, 35, r)
                    r = r + altonjCap
                    e.Graphics.DrawString(My.Settings.IT & ": " & NroDeCUITCliente & "  Cond. " & My.Settings.IVA & ": " & DescripcionCliente, tNegrita14, Formatocadena, 35, r)
                    r = r + altonjCap
                    e.Graphics.DrawString("Domicilio: " & DomicilioCliente & "  Localidad: " & localidad & " Provincia: " & Provincia, tNegrita14, Formatocadena, 35, r)
                    r = r + altonjCap
                    r = r + altonjCap
                    r = r + altonjCap
                End If

                ' HasMorePages starts as False; only a page break in the row loop or the copy
                ' logic below turns it back on.
                e.HasMorePages = False
                r = 295
                e.Graphics.DrawString("Descripción", tnormal, Brushes.Black, 35, r)
                e.Graphics.DrawString("código", tnormal, Brushes.Black, 200 + TotDes, r)
                e.Graphics.DrawString("Costo " & Divisa(), tnormal, Brushes.Black, 300 + TotDes, r)
                ' Column headings follow the selected price list, the same choice the detail rows
                ' use below.
                Select Case ListaPrecios.SelectedIndex
                    Case 0
                        e.Graphics.DrawString("Utilidades", tnormal, Brushes.Black, 380 + TotDes, r)
                        e.Graphics.DrawString("Precio " & Divisa(), tnormal, Brushes.Black, 480 + TotDes, r)
                    Case 1
                        e.Graphics.DrawString("Utilidades 2", tnormal, Brushes.Black, 380 + TotDes, r)
                        e.Graphics.DrawString("Precio 2 " & Divisa(), tnormal, Brushes.Black, 480 + TotDes, r)
                    Case 2
                        e.Graphics.DrawString("Utilidades 3", tnormal, Brushes.Black, 380 + TotDes, r)
                        e.Graphics.DrawString("Precio 3 " & Divisa(), tnormal, Brushes.Black, 480 + TotDes, r)
                    Case Else
                        e.Graphics.DrawString("Utilidades", tnormal, Brushes.Black, 380 + TotDes, r)
                        e.Graphics.DrawString("Precio " & Divisa(), tnormal, Brushes.Black, 480 + TotDes, r)
                End Select
            End If
            'Fin de Cabecera

            r = 315
            Dim Costo As Decimal = 0
            ' Starts at linea, the first row not yet printed, so each page continues where the
            ' previous one stopped.
            For y As Long = linea To Lineas - 1
                If My.Settings.MatrizPuntosInforme = False Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, r, TamLinea - 40, Math.Round(CDec(altonj), 0))
                End If
                ' Descriptions are lower-cased and cut to 20 + Descrip characters so they stay
                ' left of the code column.
                e.Graphics.DrawString(Mid(DataGrid1.Rows(y).Cells("Descripcion").Value.ToString.ToLower, 1, 20 + Descrip), tNegrita14, Brushes.Black, 35, r)
                e.Graphics.DrawString(Mid(DataGrid1.Rows(y).Cells("codbarras").Value.ToString, 1, 15), tNegrita14, Brushes.Black, 200 + TotDes, r)
                e.Graphics.DrawString(Format(DataGrid1.Rows(y).Cells("costo").Value, "C" & D), tNegrita14, Brushes.Black, 300 + TotDes, r)
                Select Case ListaPrecios.SelectedIndex
                    Case 0
                        ' The margin is divided by 100 because the % in the format multiplies by
                        ' 100 again, so a stored 25 prints as 25 with a percent sign.
                        e.Graphics.DrawString(Format(DataGrid1.Rows(y).Cells("utilidades").Value / 100, "% 0.#0"), tNegrita14, Brushes.Black, 380 + TotDes, r)
                        e.Graphics.DrawString(Format(DataGrid1.Rows(y).Cells("PrecioFactura").Value, "C" & D), tNegrita14, Brushes.Black, 480 + TotDes, r)
                    Case 1
                        e.Graphics.DrawString(Format(DataGrid1.Rows(y).Cells("utilidades2").Value / 100, "% 0.#0"), tNegrita14, Brushes.Black, 380 + TotDes, r)
                        e.Graphics.DrawString(Format(DataGrid1.Rows(y).Cells("PrecioFactura2").Value, "C" & D), tNegrita14, Brushes.Black, 480 + TotDes, r)
                    Case 2
                        e.Graphics.DrawString(Format(DataGrid1.Rows(y).Cells("utilidades3").Value / 100, "% 0.#0"), tNegrita14, Brushes.Black, 380 + TotDes, r)
                        e.Graphics.DrawString(Format(DataGrid1.Rows(y).Cells("PrecioFactura3").Value, "C" & D), tNegrita14, Brushes.Black, 480 + TotDes, r)
                    Case Else
                        e.Graphics.DrawString(Format(DataGrid1.Rows(y).Cells("utilidades").Value / 100, "% 0.#0"), tNegrita14, Brushes.Black, 380 + TotDes, r)
                        e.Graphics.DrawString(Format(DataGrid1.Rows(y).Cells("PrecioFactura").Value, "C" & D), tNegrita14, Brushes.Black, 480 + TotDes, r)
                End Select

                ' The totals always add the PrecioFactura column and the costs, whichever price
                ' list is printed. The local Costo restarts on each call, so 'SubTotal Costo'
                ' covers a single page.
                Preciototal = Preciototal + DataGrid1.Rows(y).Cells("PrecioFactura").Value
                Cantidad = Cantidad + DataGrid1.Rows(y).Cells("Costo").Value
                Costo = Costo + DataGrid1.Rows(y).Cells("Costo").Value
                SubTotal = SubTotal + DataGrid1.Rows(y).Cells("PrecioFactura").Value
                LineasPagina = LineasPagina + 1
                r = r + altonj
                linea = linea + 1
                ' A new page starts when r reaches TotalPaginas - 90 or PasoLineas rows are on the
                ' page, as long as rows remain. With 30 rows per page and 75 rows in all, and the
                ' height limit not reached first, the pages hold rows 0 to 29, 30 to 59 and 60 to
                ' 74.
                If (r >= (TotalPaginas - 90) Or LineasPagina >= PasoLineas) And linea < Lineas Then
                    LineasPagina = 0
                    nroPagina = nroPagina + 1
                    e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & D), tnormal, Brushes.Black, TamLinea - 200, TotalPaginas - 70)
                    e.Graphics.DrawString("Total: " & Format(Preciototal, "C" & D), tnormal, Brushes.Black, TamLinea - 200, TotalPaginas - 47)
                    e.Graphics.DrawString("Costo: " & Format(Cantidad, "C" & D), tnormal, Brushes.Black, TamLinea - 400, TotalPaginas - 47)
                    e.Graphics.DrawString("SubTotal Costo: " & Format(Costo, "C" & D), tnormal, Brushes.Black, TamLinea - 400, TotalPaginas - 70)
                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina & "...", tnormal, Formatocadena, TamLinea - 200, TotalPaginas - 27)
                    ' Only SubTotal resets at a page break; Preciototal and Cantidad keep
                    ' accumulating for the final totals.
                    SubTotal = 0
                    r = 0
                    e.HasMorePages = True
                    Exit For
                Else
                    ' After the last row, the final totals are drawn and the counters are reset
                    ' for the next print.
                    If linea >= Lineas Then
                        e.HasMorePages = False
                        linea = 0
                        e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & D), tnormal, Brushes.Black, TamLinea - 200, TotalPaginas - 70)
                        e.Graphics.DrawString("Total: " & Format(Preciototal, "C" & D), tnormal, Brushes.Black, TamLinea - 200, TotalPaginas - 47)
                        e.Graphics.DrawString("Costo: " & Format(Cantidad, "C" & D), tnormal, Brushes.Black, TamLinea - 400, TotalPaginas - 47)
                        e.Graphics.DrawString("SubTotal Costo: " & Format(Costo, "C" & D), tnormal, Brushes.Black, TamLinea - 400, TotalPaginas - 70)
                        Preciototal = 0
                        nroPagina = 1
                        SubTotal = 0
                        Cantidad = 0
                        Exit For
                    End If
                End If

            Next y

            ' After the loop, linea at or past Lineas means the listing is complete. While copias
            ' is below the Copies count from the printer settings, the counters are reset and one
            ' more page is requested for the next copy; otherwise all progress fields return to
            ' their starting values.
            If linea >= Lineas And copias < ImprimirArticulos.PrinterSettings.Copies Then
                copias = copias + 1
                nroPagina = 1
                linea = 0
                Total = 0
                SubTotal = 0
                e.HasMorePages = True
            Else
                If linea >= Lineas Then
                    e.HasMorePages = False
                    nroPagina = 1
                    linea = 0
                    Total = 0
                    SubTotal = 0
                    copias = 1
                End If
            End If

        Catch ex As Exception
            ' On any drawing error, printing stops and every progress field is reset, so the next
            ' print starts from the first row, page and copy.
            MsgBox(ex.Message)
            e.HasMorePages = False
            linea = 0
            nroPagina = 1
            copias = 1
            Total = 0
            SubTotal = 0
            Preciototal = 0
            Cantidad = 0
        End Try
    End Sub


    ''' <summary>
    ''' Fills the ByRef outputs from the Proveedores row whose Codigo equals the given code, then
    ''' looks up that supplier's CondIVA in IVAComprador for Descripcion and CodImp.
    ''' </summary>
    Sub BuscarProveedor(ByVal Codigo As Integer, ByRef Nombre As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef Email As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef NombreContacto As String, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim dbAdapter2 As New OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
        Dim dbDataTable2 As New DataTable
        Dim dbDataRow2 As DataRow
        Try
            dbDataTable2.Clear()
            dbAdapter2.Fill(dbDataTable2)
            Dim PrimaryKeyColumns(1) As DataColumn
            PrimaryKeyColumns(0) = dbDataTable2.Columns("Codigo")
            dbDataTable2.PrimaryKey = PrimaryKeyColumns
            With dbDataTable2.Rows
                ' Rows.Find on the Codigo key returns Nothing for an unknown code, leaving every
                ' output as it was passed in.
                dbDataRow2 = .Find(Codigo)
            End With
            If Not dbDataRow2 Is Nothing Then
                With dbDataRow2
                    ' Denominacion, Domicilio and the other direct assignments raise an exception
                    ' on a null, which the Catch reports; FechaSaldo, Email and Observaciones go
                    ' through ToString and accept nulls.
                    Nombre = .Item("Denominacion")
                    Domicilio = .Item("Domicilio")                              'Busca que sea un proveedor Registrado y nos devuelve sus valores
                    Localidad = .Item("Localidad")
                    Provincia = .Item("Provincia")
                    Telefono = .Item("Telefono")
                    CondicionIVA = .Item("CondIVA")
                    NroCUIT = .Item("NroDeCUIT")
                    Saldo = .Item("Saldo")
                    FechaSaldo = .Item("FechaSaldo").ToString
                    NombreContacto = .Item("NombreContacto")
                    Email = .Item("Email").ToString
                    Observaciones = .Item("Observaciones").ToString
                    Dim IVAdbAdapter As New OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)
                    Dim IVAdbDataTable As New DataTable
                    Dim IVAdbDataRow As DataRow
                    IVAdbDataTable.Clear()
                    IVAdbAdapter.Fill(IVAdbDataTable)

                    Dim IVAPrimaryKeyColumns(1) As DataColumn
                    IVAPrimaryKeyColumns(0) = IVAdbDataTable.Columns("Codigo")
                    IVAdbDataTable.PrimaryKey = IVAPrimaryKeyColumns
                    With IVAdbDataTable.Rows
                        ' The supplier's condition is looked up in IVAComprador, while the
                        ' commerce's condition uses IVAVendedor.
                        IVAdbDataRow = .Find(CondicionIVA)
                    End With
                    If Not IsNothing(IVAdbDataRow) Then
                        With IVAdbDataRow
                            Descripcion = .Item("Descripcion").ToString
                            CodImp = .Item("CodImp")
                        End With
                    End If
                End With
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
            MsgBox("Error en datos Proveedores")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the print dialog preloaded with the Impresora setting in portrait layout; printing
    ''' starts only after OK, using whatever the user chose in the dialog.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True         ' Conexión entre el botón Imprimir y las impresoras disponibles
        PrintDialog1.Document = ImprimirArticulos
        ImprimirArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
        ImprimirArticulos.DefaultPageSettings.Landscape = False
        PrintDialog1.PrinterSettings = ImprimirArticulos.PrinterSettings
        Dim Resp As DialogResult
        Resp = PrintDialog1.ShowDialog()
        If Resp = Windows.Forms.DialogResult.OK Then
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            ' Copies the dialog choices back, including the copy count that ImprimeArticulos
            ' compares copias against.
            ImprimirArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirArticulos.Print()
        End If
    End Sub

    ''' <summary>
    ''' Each edit runs the Validar check on the box and stores the result in the shared Res; Button2
    ''' itself converts Porcentaje with CDec inside its own Try blocks.
    ''' </summary>
    Private Sub Porcentaje_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Porcentaje.TextChanged
        Res = vali.ValidaDb(Porcentaje)
    End Sub

    Private Sub Valor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Valor.TextChanged
        Res = vali.ValidaDb(Valor)
    End Sub


    ''' <summary>
    ''' Turns the section name in the Seccion combo into its Codigo by reloading Secciones and
    ''' comparing names without regard to case. An empty combo, or a name with no match, leaves
    ''' CodigoSeccion empty, and CargarGrilla then adds no section filter at all.
    ''' </summary>
    Sub CargaCodSecciones()
        Try
            If Seccion.Text = "" Then
                CodigoSeccion = ""
                Exit Sub
            End If
            Dim i As Long
            SelSeccionesdbDatatable.Clear()
            SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
            For i = 0 To SelSeccionesdbDatatable.Rows.Count - 1
                With SelSeccionesdbDatatable.Rows
                    If UCase(SelSeccionesdbDatatable.Rows(i).Item("Seccion").ToString) = UCase(Seccion.Text) Then
                        CodigoSeccion = SelSeccionesdbDatatable.Rows(i).Item("Codigo").ToString
                        Exit For
                    Else
                        CodigoSeccion = ""
                    End If
                End With

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Preview uses the same ImprimirArticulos document, so the same PrintPage handler and progress
    ''' fields serve both preview and printing.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            ImprimirArticulos.DefaultPageSettings.Landscape = False
            ImprimirArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirArticulos
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub USActual_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcel.Click
        GenerarExcel(DataGrid1)
    End Sub

    ''' <summary>
    ''' Copies list 1's margin (column 3) into columns 5 and 7, and its price (column 4) into
    ''' columns 6 and 8, for every loaded row, in the grid only; GuardarCambios writes the result to
    ''' the database.
    ''' </summary>
    Private Sub CopiarListas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarListas.Click
        Respuesta = MsgBox("Se copiarán utilidades y precios de la lista 1 en las listas 2 y 3 , al finalizar no olvide Guardar Cambios", MsgBoxStyle.OkCancel)
        Dim NoHayError As Boolean
        ' Respuesta here is the shared variable, not the local one in GuardarCambios; Cancel exits
        ' before any cell changes.
        If Respuesta = MsgBoxResult.Cancel Then Exit Sub
        Try
            Dim i As Long
            For i = 0 To dbDataTable.Rows.Count - 1
                RegistroActual = i
                DataGrid1.Rows(i).Cells(2).Selected = True
                Application.DoEvents()
                ' Margins and prices are copied in separate Try blocks, so a failure in one still
                ' lets the other copy run for that row.
                Try
                    DataGrid1.Rows(i).Cells(5).Value = DataGrid1.Rows(i).Cells(3).Value
                    DataGrid1.Rows(i).Cells(7).Value = DataGrid1.Rows(i).Cells(3).Value
                Catch ex As Exception
                    NoHayError = True
                End Try


                Try
                    DataGrid1.Rows(i).Cells(6).Value = DataGrid1.Rows(i).Cells(4).Value
                    DataGrid1.Rows(i).Cells(8).Value = DataGrid1.Rows(i).Cells(4).Value
                Catch ex As Exception
                    NoHayError = True
                End Try
            Next i
            DataGrid1.Refresh()
            ' On an empty grid Rows(0) throws, and the outer Catch shows the exception text.
            DataGrid1.Rows(0).Cells(0).Selected = True
            If NoHayError = True Then
                MsgBox("¡Agunos Datos no se Actualizaron, puede ser que haya aplicado un porcentaje o un calculo sobre un valor inexistente o nulo!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            If NoHayError = True Then
                MsgBox("¡Agunos Datos no se Actualizaron, puede ser que haya aplicado un porcentaje o un calculo sobre un valor inexistente o nulo!")
            End If
        End Try
    End Sub

End Class
