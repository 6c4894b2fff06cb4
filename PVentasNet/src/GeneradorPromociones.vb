''' <summary>
''' Filters the article catalogue by rubro, marca, envase, proveedor, descripción and sección, picks
''' one of three price lists, and lets the user tick rows in a grid. For each ticked article it
''' writes a discount and date range into the Promociones table, updating a promotion that exists
''' and inserting one that doesn't. Load fills the lookup combos and the shared dbDataTable that
''' DataGrid1 is bound to; CargarGrilla refills that same table with the filters and price column
''' applied, and a change of ListaPrecios reruns it. Text1 searches the grid as the user types,
''' using Like patterns on the description or, when CheckBox2 is checked, on the barcode. Two
''' PrintDocument handlers draw price labels and a price list from the grid, keeping their position
''' in form fields that each print or preview button resets before the job starts.
''' </summary>
Public Class GeneradorPromociones

    ''' <summary>
    ''' Reused by CargarGrilla, which gives it a new SelectCommand on every reload; it has no
    ''' command before that.
    ''' </summary>
    Private ReadOnly dbAdapter As New OleDb.OleDbDataAdapter
    Private ReadOnly dbDataSet As New DataSet
    ''' <summary>
    ''' The single table DataGrid1 is bound to; Load and CargarGrilla clear and refill it in place,
    ''' which replaces the grid rows, so ticks in the unbound Selección column do not survive a
    ''' reload.
    ''' </summary>
    Private ReadOnly dbDataTable As New DataTable
    ''' <summary>
    ''' Row count of dbDataTable, refreshed after each fill; with the zero-based RegistroActual it
    ''' feeds the "Registro: n de m" text, and RegistroActual is set to -1 on an empty table so the
    ''' label reads 0 de 0.
    ''' </summary>
    Dim Totalregistros As Long
    Dim RegistroActual As Long

    Private ReadOnly vali As New Validar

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
    ''' Distinct descriptions, so the Descripcion combo lists each text once even when several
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
    ''' Same query as SeccionesdbAdapter but a separate table, so CargaCodSecciones can clear and
    ''' refill it without touching the table bound to the Seccion combo.
    ''' </summary>
    Private ReadOnly SelSeccionesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Private ReadOnly SelSeccionesdbDataset As New DataSet
    Private ReadOnly SelSeccionesdbDatatable As New DataTable
    Private ReadOnly SelSeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Codigo of the section whose name matches Seccion.Text, or "" when none is chosen or none
    ''' matches; written by CargaCodSecciones and read by CargarGrilla.
    ''' </summary>
    Dim CodigoSeccion As String

    ''' <summary>
    ''' Command reused by GenerarPromociones for each update or insert; CargarGrilla declares its
    ''' own local cmd, which hides this one there.
    ''' </summary>
    Dim cmd As New OleDb.OleDbCommand
    ''' <summary>
    ''' Print position state carried across PrintPage calls of both documents: line counters, grid
    ''' row i, label column j, label count sel and copy number Copias. Each page continues from
    ''' these values, so every print or preview button zeroes them before a job; sel is also set to
    ''' 9 around the ItemSel dialog.
    ''' </summary>
    Dim linea_actual As Integer = 0
    Dim linea_producto As Integer = 0
    Dim pagina As Integer = 1
    Dim i As Integer = 0
    Dim j As Integer = 0
    Dim sel As Integer = 0
    Dim Copias As Integer = 1
    ''' <summary>
    ''' Price list number, 1 to 3, shown in the PrecioFactura column header; always set together
    ''' with the price field chosen in Load and CargarGrilla.
    ''' </summary>
    Dim Lista As Char = "1"c

    ''' <summary>
    ''' F12 (123) closes the form, Escape (27) clears the search, F1 (112) toggles CheckBox1 and F2
    ''' (113) toggles CheckBox2. Each reset selects the first grid cell with the normal highlight
    ''' colour and returns focus to Text1.
    ''' </summary>
    Private Sub GeneradorPromociones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Si presiona F12 se sale
        Dim KeyCode As Short = e.KeyCode
        ' The upper word of KeyData holds the modifier flags, so dividing by 65536 gives 1 for
        ' Shift, 2 for Control and 4 for Alt, added together when combined.
        Dim shift As Short = CShort(Int(e.KeyData / 65536))

        ' Errors are skipped so the remaining reset steps still run when the grid has no rows and
        ' Rows(0) throws.
        On Error Resume Next
        If KeyCode = 123 Then
            Me.Close()
        End If

        If KeyCode = 27 Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            ' Restores the system highlight colour, undoing the red that Text1_KeyPress sets when
            ' Enter moves focus to the grid.
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

        If KeyCode = 112 Then ' busqueda global F1
            ' Flipping the box also raises CheckBox1_CheckedChanged, which repeats the same reset
            ' that follows here.
            If CheckBox1.Checked = True Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
        If KeyCode = 113 Then 'busqueda por codigo F2
            If CheckBox2.Checked = True Then
                CheckBox2.Checked = False
            Else
                CheckBox2.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
    End Sub

    Private Sub GeneradorPromociones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The promotion end date defaults to seven days after the current moment, with the time of
        ' day included.
        DiaHasta.Value = DateAdd(DateInterval.Day, 7, Now())

        'RUBROS
        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
        ' Each lookup combo gets its own table; clearing Text afterwards leaves the box blank, so
        ' CargarGrilla treats that filter as unset until the user picks a value.
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        Rubro.DataSource = RubrosdbDatatable
        Rubro.DisplayMember = "Rubro"
        Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Rubro.Text = ""

        'MARCAS
        MarcasdbAdapter.FillSchema(MarcasdbDataset, SchemaType.Source, "Marcas")
        MarcasdbAdapter.Fill(MarcasdbDatatable)
        Marca.DataSource = MarcasdbDatatable
        Marca.DisplayMember = "Marca"
        Marca.AutoCompleteSource = AutoCompleteSource.ListItems
        Marca.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Marca.Text = ""

        'ENVASES
        EnvasesdbAdapter.FillSchema(EnvasesdbDataset, SchemaType.Source, "Envases")
        EnvasesdbAdapter.Fill(EnvasesdbDatatable)
        Envase.DataSource = EnvasesdbDatatable
        Envase.DisplayMember = "Envase"
        Envase.AutoCompleteSource = AutoCompleteSource.ListItems
        Envase.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Envase.Text = ""

        'DESCRIPCIONES
        DescripciondbAdapter.FillSchema(DescripciondbDataset, SchemaType.Source, "Descripcion")
        DescripciondbAdapter.Fill(DescripciondbDatatable)
        Descripcion.DataSource = DescripciondbDatatable
        Descripcion.DisplayMember = "Descripcion"
        Descripcion.AutoCompleteSource = AutoCompleteSource.ListItems
        Descripcion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Descripcion.Text = ""

        'SECCIONES

        SeccionesdbAdapter.FillSchema(SeccionesdbDataset, SchemaType.Source, "Secciones")
        SeccionesdbAdapter.Fill(SeccionesdbDatatable)
        Seccion.DataSource = SeccionesdbDatatable
        Seccion.DisplayMember = "Seccion"
        Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
        Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Seccion.Text = ""

        'Articulos campo
        dbDataTable.Clear()

        Dim cadena As String


        ' SelectedIndex 0, 1 or 2 chooses PrecioFactura, PrecioFactura2 or PrecioFactura3, and -1
        ' (nothing selected) falls to Case Else and list 1. The chosen field is aliased as
        ' PrecioFactura, so the grid column binds to it whatever the list.
        Select Case ListaPrecios.SelectedIndex
            Case 0
                cadena = "Articulos.PrecioFactura"
                Lista = "1"c

            Case 1
                cadena = "Articulos.PrecioFactura2"
                Lista = "2"c

            Case 2
                cadena = "Articulos.PrecioFactura3"
                Lista = "3"c

            Case Else
                cadena = "Articulos.PrecioFactura"
                Lista = "1"c

        End Select

        ' Unfiltered form of the query in CargarGrilla; the inner joins leave out any article
        ' without a matching rubro, marca, envase or unidad row.
        Dim dbAdapterdb As New OleDb.OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, Articulos.CodBarras,  " & cadena & " as PrecioFactura , Articulos.Stock from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)
        dbAdapterdb.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
        dbAdapterdb.Fill(Me.dbDataTable)

        Me.Text = "Generador de Promociones"
        JrBtnNet1.Texto = "Generador de Promociones"


        ' Columns are built before binding so the data shows through the named columns whose
        ' DataPropertyName matches the query aliases.
        CofigGrid()
        DataGrid1.DataSource = dbDataTable

        Totalregistros = dbDataTable.Rows.Count
        ' RegistroActual starts at 0, so a table of 40 rows shows "Registro: 1 de 40".
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " + CStr(RegistroActual + 1) + " de " + CStr(Totalregistros)

    End Sub


    ''' <summary>
    ''' Builds the four data columns, bound by DataPropertyName to the query aliases, plus an
    ''' unbound checkbox column at index 4 named Selección, which Button2, Button3 and
    ''' GenerarPromociones read. It runs only from Load, so ConfigGrid2 keeps the price header
    ''' current later.
    ''' </summary>
    Sub CofigGrid()
        '' VB.NET CONFIGURAR DATAGRID ( GRILLA DE DATOS CON DATAGRID )

        DataGrid1.Columns.Clear()
        DataGrid1.AutoGenerateColumns = True
        DataGrid1.AutoResizeColumns()
        DataGrid1.AutoResizeRows()
        DataGrid1.ScrollBars = ScrollBars.Both
        ' Each assignment replaces the one before, so only the last one decides the grid font.
        DataGrid1.Font = New Font("Microsof Sans Serif", 12)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font.Size, 12)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)
        DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ''==================================================================================='
        DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
        ' Renamed to Descripcion, the name Text1_TextChanged, GenerarPromociones and the print
        ' handlers use to read its cells.
        DataGrid1.Columns(0).Name = "Descripcion"
        DataGrid1.Columns(0).DataPropertyName = "Descripcion"
        DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGrid1.Columns(0).Visible = True
        DataGrid1.Columns(0).ReadOnly = True
        DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ''====================================================================================
        DataGrid1.Columns.Add("CodBarras", "Código")
        DataGrid1.Columns("CodBarras").Name = "CodBarras"
        DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
        DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("CodBarras").Visible = True
        DataGrid1.Columns("CodBarras").Width = 150
        DataGrid1.Columns("CodBarras").ReadOnly = True
        ''===================================================================================
        DataGrid1.Columns.Add("PrecioFactura", "Precios Lista " & Lista & " " & InicioCarga.Divisa)
        DataGrid1.Columns("PrecioFactura").Name = "PrecioFactura"
        DataGrid1.Columns("PrecioFactura").DataPropertyName = "PrecioFactura"
        ' Currency format whose precision suffix comes from InicioCarga.D; the header shows the
        ' list number and InicioCarga.Divisa.
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Format = "C" & InicioCarga.D
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("PrecioFactura").Width = 90
        DataGrid1.Columns("PrecioFactura").Visible = True
        DataGrid1.Columns("PrecioFactura").ReadOnly = True
        ''========================================================================================
        DataGrid1.Columns.Add("Stock", "Stock")
        DataGrid1.Columns("Stock").Name = "Stock"
        DataGrid1.Columns("Stock").DataPropertyName = "Stock"
        DataGrid1.Columns("Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Stock").Visible = True
        DataGrid1.Columns("Stock").Width = 90
        DataGrid1.Columns("Stock").ReadOnly = True

        '========================================================================================
        Dim CB As New DataGridViewCheckBoxColumn

        ' Has no DataPropertyName, so its values live only in the grid rows and are lost when the
        ' rows are rebuilt.
        DataGrid1.Columns.Add(CB)
        DataGrid1.Columns(4).Name = "Selección"
        DataGrid1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns(4).Width = 90
        DataGrid1.Columns(4).Visible = True
        DataGrid1.Columns(4).DefaultCellStyle.BackColor = Color.Beige

    End Sub

    ''' <summary>
    ''' Only the header text changes for a new price list, because the column and its binding alias
    ''' PrecioFactura stay the same.
    ''' </summary>
    Sub ConfigGrid2()
        DataGrid1.Columns("PrecioFactura").HeaderText = "Precios Lista " & Lista & " " & InicioCarga.Divisa

    End Sub

    ''' <summary>
    ''' Same F12 and Escape handling as the form handler, for keys pressed while Text1 has focus.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        ' Si presiona F12 se sale
        Dim KeyCode As Short = e.KeyCode
        Dim shift As Short = e.KeyData \ 65536

        On Error Resume Next

        If KeyCode = 123 Then
            Me.Close()
        End If

        If KeyCode = 27 Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter hands the search over to the grid: with an empty search it selects the first cell, and
    ''' the red selection colour marks the grid as active until Escape or a checkbox change restores
    ''' the highlight colour.
    ''' </summary>
    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        On Error Resume Next
        If KeyAscii = 13 Then
            If Text1.Text = "" Then DataGrid1.Rows(0).Cells(0).Selected = True

            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Red
            DataGrid1.Focus() ' se pasa el foco al datagrid
        End If

        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Builds a Like pattern from the words in Text1 and selects the first grid row whose
    ''' description, or barcode when CheckBox2 is checked, matches it; matching ignores case because
    ''' both sides are upper-cased.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text1.TextChanged
        Cadena = ""
        Dim cadena2 As String = Text1.Text
        If cadena2 = "" Then : Exit Sub : End If

        'Divide el texto en palabras segun los separadores definidos 
        Dim Separadores As String() = cadena2.Split(" "c, ","c, "."c, ":"c, ControlChars.Tab)
        Dim Valor As String
        Dim Cont As Long
        Dim Separador As Boolean = False

        For Each Valor In Separadores
            If Valor <> "" Then
                If Separador Then
                    Cadena = Cadena & " "
                Else
                    If CheckBox1.Checked = True Then
                        Cadena = "*" & Cadena
                    End If
                End If
                Cadena = Cadena & Valor.Replace("[", "[[]") & "*"
            End If
            Separador = True
        Next
        'Recorre las filas de la tabla buscando coincidencias 

        For Cont = 0 To DataGrid1.RowCount - 1
            DataGrid1.ClearSelection()
            ' RegistroActual follows the row under test, which is how the check below knows the
            ' last row has been reached.
            RegistroActual = Cont
            If CheckBox2.Checked = True Then
                If UCase(DataGrid1.Rows(Cont).Cells("CodBarras").Value.ToString) Like UCase(Cadena) Then
                    DataGrid1.Refresh()
                    DataGrid1.Rows(Cont).Cells(0).Selected = True
                    'Se detiene en la primer coincidencia con el contenido de la celda 
                    Exit For
                End If
            Else
                If UCase(DataGrid1.Rows(Cont).Cells("Descripcion").Value.ToString) Like UCase(Cadena) Then
                    DataGrid1.Refresh()
                    DataGrid1.Rows(Cont).Cells(0).Selected = True
                    'Se detiene en la primer coincidencia con el contenido de la celda 
                    Exit For
                End If
            End If


            ' Reached only when row Cont did not match. Example: with 50 rows, Cont = 49 without a
            ' match gives 49 + 1 = 50, so the search has failed.
            If RegistroActual + 1 = Totalregistros Then
                MsgBox("No se encontraron Registros", MsgBoxStyle.Information)
                DataGrid1.ClearSelection()
                DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
                DataGrid1.Focus()
                DataGrid1.Rows(0).Cells(0).Selected = True

                ' Dropping the last typed character changes Text1 and raises this handler again,
                ' so the search reruns with the shorter text.
                Text1.Text = Text1.Text.Remove(Text1.Text.Length - 1)
                Text1.SelectionStart = Text1.Text.Length
                Text1.Focus()
            End If
        Next

        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " + CStr(RegistroActual + 1) + " de " + CStr(Totalregistros)
    End Sub

    Private Sub DataGrid1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

    End Sub

    ''' <summary>
    ''' Keeps the record counter in step with the row the user moves to in the grid.
    ''' </summary>
    Private Sub DataGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter
        RegistroActual = DataGrid1.CurrentRow.Index
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " + CStr(RegistroActual + 1) + " de " + CStr(Totalregistros)
    End Sub

    ''' <summary>
    ''' Reports any binding or formatting error, then sends the ^Z key sequence through SendKeys to
    ''' the control that has focus.
    ''' </summary>
    Private Sub DataGrid1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid1.DataError
        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")
    End Sub

    ''' <summary>
    ''' Opens ItemSel as a modal dialog; when it closes with Salida True, NroItem goes into
    ''' Proveedor, which CargarGrilla reads as a numeric CodProveedor filter.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        sel = 9 '9 = Proveedores
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Proveedor.Text = NroItem
        End If
        ' sel is also the label counter of ImprimirPrecioArticulos, so it is put back to 0.
        sel = 0
    End Sub

    ''' <summary>
    ''' With every filter box empty, CargarGrilla adds no optional conditions and lists all
    ''' articles.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'limpia combo
        Rubro.Text = ""
        Marca.Text = ""
        Envase.Text = ""
        Proveedor.Text = ""
        Descripcion.Text = ""
        Seccion.Text = ""

        'Vuelve a cargar la grilla sin filtro
        CargarGrilla()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Reloads dbDataTable with the chosen price list and the current filters. Under On Error
    ''' Resume Next a failing step is skipped instead of ending the method, so MOk still runs after
    ''' CambiarCursor.
    ''' </summary>
    Sub CargarGrilla()
        On Error Resume Next
        CambiarCursor()
        ' Turns Seccion.Text into CodigoSeccion before the WHERE clause is built from it.
        CargaCodSecciones()

        Dim cmd As OleDb.OleDbCommand
        Dim campoPrecio As String


        Select Case ListaPrecios.SelectedIndex
            Case 0
                campoPrecio = "Articulos.PrecioFactura"
                Lista = "1"c
            Case 1
                campoPrecio = "Articulos.PrecioFactura2"
                Lista = "2"c

            Case 2
                campoPrecio = "Articulos.PrecioFactura3"
                Lista = "3"c

            Case Else
                campoPrecio = "Articulos.PrecioFactura"
                Lista = "1"c

        End Select

        ' Text filters become ? placeholders, and numeric ones are written inline through Val.
        ' Example: Rubro = Bebidas, Proveedor = 7 and the rest empty give " and Rubro = ? and
        ' CodProveedor = 7" with one parameter. OleDb binds ? by position, so the AddWithValue
        ' calls below must keep the order Rubro, Marca, Envase, Descripcion.
        Cadena = IIf(CodigoSeccion = "", "", " and CodSeccion = " & Val(CodigoSeccion) & "") &
        IIf(Rubro.Text = "", "", " and Rubro = ?") &
        IIf(Marca.Text = "", "", " and Marca = ?") &
        IIf(Envase.Text = "", "", " and Envase = ?") &
        IIf(Proveedor.Text = "", "", " and CodProveedor = " & Val(Proveedor.Text) & "") &
        IIf(Descripcion.Text = "", "", " and Descripcion = ?")

        ' "rubro >= ''" gives the WHERE clause a first condition, so every optional filter can be
        ' appended as " and ...". The grid columns bind to the aliases Descripcion, CodBarras,
        ' PrecioFactura and Stock, so this select list must match the one in GeneradorPromociones_Load.
        cmd = New OleDb.OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, Articulos.CodBarras, " & campoPrecio & " as PrecioFactura , Articulos.Stock from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) where rubro >= '' " & Cadena & " order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)
        If Rubro.Text <> "" Then cmd.Parameters.AddWithValue("@Rubro", Rubro.Text)
        If Marca.Text <> "" Then cmd.Parameters.AddWithValue("@Marca", Marca.Text)
        If Envase.Text <> "" Then cmd.Parameters.AddWithValue("@Envase", Envase.Text)
        If Descripcion.Text <> "" Then cmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)

        ' Cleared before filling so the previous result is not kept alongside the new rows.
        dbDataTable.Clear()
        dbAdapter.SelectCommand = cmd
        dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
        dbAdapter.Fill(dbDataTable)

        DataGrid1.DataSource = dbDataTable

        Totalregistros = dbDataTable.Rows.Count
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " + CStr(RegistroActual + 1) + " de " + CStr(Totalregistros)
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
    ''' Switching search mode clears the search and re-sorts the grid by the column being searched,
    ''' so barcode searches scan rows in code order and description searches in description order.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        On Error Resume Next
        ' Clearing Text1 raises Text1_TextChanged, which returns at once on empty text.
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
        DataGrid1.Focus()
        DataGrid1.Rows(0).Cells(0).Selected = True
        If CheckBox2.Checked = True Then
            ''Ordena en forma ascendente por código de barra
            DataGrid1.Sort(DataGrid1.Columns("CodBarras"), System.ComponentModel.ListSortDirection.Ascending)
        Else
            ''Ordena en forma ascendente por descripción
            DataGrid1.Sort(DataGrid1.Columns("Descripcion"), System.ComponentModel.ListSortDirection.Ascending)
        End If
        Text1.Focus()
    End Sub

    ''' <summary>
    ''' The F1 mode only decides whether the pattern gets a leading *, so resetting the search is
    ''' all that is needed.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        On Error Resume Next
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
        DataGrid1.Focus()
        DataGrid1.Rows(0).Cells(0).Selected = True
        Text1.Focus()
    End Sub

    ''' <summary>
    ''' Draws price labels three to a row, starting at grid row i and picking up there on the next
    ''' page. Only rows whose Imprimir cell converts to True are printed.
    ''' </summary>
    Private Sub ImprimirPrecioArticulos_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirPrecioArticulos.PrintPage
        Dim FuenteArticulos As New Font("arial", 10, FontStyle.Bold)
        Dim FuentePrecio As New Font("arial", 24, FontStyle.Bold)
        Dim Alto_Fuente As Integer = FuenteArticulos.GetHeight(e.Graphics)
        Dim Alto_Fuente2 As Integer = FuentePrecio.GetHeight(e.Graphics)
        Dim Separador() As String

        ' Each pass of the outer loop fills one row of labels; j is the label column, which places
        ' labels at x = 50, 300 and 550.
        For Fila As Long = i To DataGrid1.RowCount - 1
            Do While j <= 2
                ' Running out of grid rows ends the Sub with HasMorePages left False, which
                ' finishes the job.
                If i > DataGrid1.RowCount - 1 Then Exit Sub
                If CBool(DataGrid1.Rows(i).Cells("Imprimir").Value) Then

                    ' Splitting on "-" yields pieces 0 to 4: rubro, marca, article description,
                    ' envase and content, in the order the query joins them.
                    Separador = DataGrid1.Rows(i).Cells("Descripcion").Value.ToString.Split("-"c)

                    linea_actual += 1
                    ' Each label line holds at most 34 characters; a longer description continues
                    ' from position 35 on the next line, and that extra line is counted only when
                    ' it is not empty.
                    e.Graphics.DrawString(Mid(Separador(0) & "-" & Separador(1), 1, 34), FuenteArticulos, Brushes.Black, 50 + (j * 250), Alto_Fuente * linea_actual)
                    linea_actual += 1
                    e.Graphics.DrawString(Mid(Separador(2), 1, 34), FuenteArticulos, Brushes.Black, 50 + (j * 250), Alto_Fuente * linea_actual)
                    linea_actual += 1
                    e.Graphics.DrawString(Mid(Separador(2), 35, 68), FuenteArticulos, Brushes.Black, 50 + (j * 250), Alto_Fuente * linea_actual)
                    If Mid(Separador(2), 35, 68) <> "" Then
                        linea_actual += 1
                    End If

                    e.Graphics.DrawString(Mid(Separador(3) & "-" & Separador(4), 1, 34), FuenteArticulos, Brushes.Black, 50 + (j * 250), Alto_Fuente * linea_actual)
                    linea_actual += 1

                    ' The 24-point price is raised by a sixth of its own height so it sits closer
                    ' to the text above.
                    e.Graphics.DrawString(Format(DataGrid1.Rows(i).Cells("PrecioFactura").Value, "C" & D), FuentePrecio, Brushes.Black, 50 + (j * 250), (Alto_Fuente * linea_actual) - (Alto_Fuente2 / 6))
                    linea_actual += 2
                    e.Graphics.DrawString(Mid("Cod." & DataGrid1.Rows(i).Cells("codbarras").Value.ToString, 1, 15), FuenteArticulos, Brushes.Black, 50 + (j * 250), Alto_Fuente * linea_actual)
                    ' Going back to linea_producto makes the next label start at the top of the
                    ' same row.
                    linea_actual = linea_producto
                    sel += 1
                    j += 1
                End If
                i += 1
            Loop

            ' The inner loop ends only once j passes 2, so this returns the next row to the first
            ' column.
            If j >= 2 Then j = 0

            If i > DataGrid1.RowCount - 1 Then
                Exit Sub
            End If

            ' sel counts labels on this page and is checked after each full row, so a page holds 7
            ' rows of 3: after the seventh row sel is 21.
            If sel > 20 Then
                sel = 0
                pagina += 1
                linea_actual = 0
                linea_producto = 0
                e.HasMorePages = True
                Exit Sub
            End If

            linea_producto += 10
            linea_actual = linea_producto
        Next
    End Sub

    ''' <summary>
    ''' Shows the print dialog for the label document with the printer stored in settings
    ''' preselected; the counters are reset only when the user confirms, so the job starts at the
    ''' first grid row and first label column.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'removemos la opcion de todas las páginas y habilitamos
        'las de páginas
        PrintDialog1.AllowSomePages = True
        'Mostramos el diálogo de ayuda
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirPrecioArticulos
        ImprimirPrecioArticulos.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
        PrintDialog1.PrinterSettings = ImprimirPrecioArticulos.PrinterSettings
        'abrimos el diálogo de impresión
        Dim resultado As DialogResult = PrintDialog1.ShowDialog()
        'si e Usuario pulsó Ok en el diálogo,
        'procedemos a imprimir
        If resultado = DialogResult.OK Then
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            sel = 0
            ImprimirPrecioArticulos.DefaultPageSettings.Landscape = False
            ImprimirPrecioArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirPrecioArticulos.Print()
        End If
    End Sub

    ''' <summary>
    ''' Finds Codigo for the section named in Seccion, comparing names without regard to case and
    ''' reloading the sections table on each call. Example: "lacteos" matches a row "LACTEOS" and
    ''' copies its Codigo; with no match CodigoSeccion ends as "". Any error is shown in a message
    ''' box, and the rest of the lookup is skipped.
    ''' </summary>
    Sub CargaCodSecciones()
        On Error GoTo Mensaje
            If Seccion.Text = "" Then CodigoSeccion = "" : Exit Sub

            SelSeccionesdbDatatable.Clear()
            SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
            Dim cont As Long
            For cont = 0 To SelSeccionesdbDatatable.Rows.Count - 1
                With SelSeccionesdbDatatable.Rows
                    If UCase(SelSeccionesdbDatatable.Rows(cont)("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                        CodigoSeccion = SelSeccionesdbDatatable.Rows(cont)("Codigo").ToString
                        Exit For
                    Else
                        CodigoSeccion = ""
                    End If
                End With
            Next
            Exit Sub

Mensaje: MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Previews the label document after resetting the print counters, since the PrintPage handler
    ''' continues from their values.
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
            PrintPreviewDialog1.Document = ImprimirPrecioArticulos
            ImprimirPrecioArticulos.PrinterSettings.PrinterName = My.MySettings.Default.Impresora

            PrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks Selección on every grid row, marking them all for GenerarPromociones.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim cont As Long
        For cont = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(cont).Cells("Selección").Value = True
        Next
    End Sub

    ''' <summary>
    ''' Unticks Selección on every grid row, so GenerarPromociones writes nothing until rows are
    ''' ticked again.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim cont As Long
        For cont = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(cont).Cells("Selección").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Draws a price list page: a header, column titles for description, code and price, then one
    ''' line per row whose Imprimir cell is True, continuing from linea_producto on later pages.
    ''' </summary>
    Private Sub ImprimirListas_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirListas.PrintPage
        Dim FuenteArticulos As New Font("arial", 14, FontStyle.Regular)
        Dim FuenteDatos As New Font("arial", 16, FontStyle.Bold)
        Dim Alto_Fuente As Integer = FuenteArticulos.GetHeight(e.Graphics)

        If My.MySettings.Default.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") = True Or My.MySettings.Default.SeleccionLogo = False And Not My.MySettings.Default.Logo = "" Then
            If My.MySettings.Default.SeleccionLogo = True Then
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") = True Then
                    Dim ImagenTemp As System.Drawing.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    Dim Top As Integer = 10, Left As Integer = 10
                    ' This DrawImage overload takes x, y, width and height, so the image is drawn
                    ' at (10, 10) scaled to 175 by 63.
                    e.Graphics.DrawImage(ImagenTemp, Left, Top, Left + 165, Top + 53)
                End If
            ElseIf IsNothing(My.MySettings.Default.Logo) = False And Not My.MySettings.Default.Logo = "" And IsNothing(My.MySettings.Default.FuenteLogo) = False Then
                Dim BrushLogoFore As Brush = New SolidBrush(My.MySettings.Default.ColorLogoFore)
                e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, BrushLogoFore, 10, 10)
            End If
            linea_actual += 5
        Else
            linea_actual += 1
            e.Graphics.DrawString(NOMBREPrograma, FuenteDatos, Brushes.Black, 5, Alto_Fuente * linea_actual)

            linea_actual += 1
            linea_actual += 1

        End If
        e.Graphics.DrawString("   Listado de Precios", FuenteDatos, Brushes.Black, 0, Alto_Fuente * linea_actual)

        linea_actual += 1
        linea_actual += 1
        e.Graphics.DrawString("Descripción", FuenteArticulos, Brushes.Black, 10, Alto_Fuente * linea_actual)
        e.Graphics.DrawString("código", FuenteArticulos, Brushes.Black, 700, Alto_Fuente * linea_actual)
        e.Graphics.DrawString("Precio " & Divisa, FuenteArticulos, Brushes.Black, 904, Alto_Fuente * linea_actual)


        linea_actual += 1
        For i As Long = linea_producto To DataGrid1.RowCount - 1
            If CBool(DataGrid1.Rows(i).Cells("Imprimir").Value) Then
                e.Graphics.DrawString(Mid(DataGrid1.Rows(i).Cells("Descripcion").Value.ToString.ToLower, 1, 75), FuenteArticulos, Brushes.Black, 10, Alto_Fuente * linea_actual)
                e.Graphics.DrawString(Mid(DataGrid1.Rows(i).Cells("codbarras").Value.ToString, 1, 15), FuenteArticulos, Brushes.Black, 700, Alto_Fuente * linea_actual)
                e.Graphics.DrawString(Format(DataGrid1.Rows(i).Cells("PrecioFactura").Value, "C" & D), FuenteArticulos, Brushes.Black, 904, Alto_Fuente * linea_actual)
                linea_actual += 1
                linea_producto += 1
            End If

            ' Once the next line would reach the bottom margin, the page ends and HasMorePages
            ' requests another, whose line count starts again at 0.
            If linea_actual * Alto_Fuente >= e.MarginBounds.Bottom Then
                pagina += 1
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

        ' Copies come from replaying the whole list: while Copias is below PrinterSettings.Copies
        ' the counters reset and another page is requested, and after the last copy Copias returns
        ' to 1 for the next job.
        If linea_producto >= DataGrid1.RowCount - 1 And Copias < ImprimirListas.PrinterSettings.Copies Then
            Copias += 1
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
    ''' Previews the price list in landscape after resetting the shared print counters.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        linea_actual = 0
        linea_producto = 0
        pagina = 1
        i = 0
        j = 0
        sel = 0
        ImprimirListas.DefaultPageSettings.Landscape = True
        PrintPreviewDialog2.Document = ImprimirListas

        PrintPreviewDialog2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same dialog flow as label printing, for the price list in landscape.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'removemos la opcion de todas las páginas y habilitamos
        'las de páginas
        PrintDialog2.AllowSomePages = True
        'Mostramos el diálogo de ayuda
        PrintDialog2.ShowHelp = True
        PrintDialog2.Document = ImprimirListas
        ImprimirListas.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
        PrintDialog2.PrinterSettings = ImprimirListas.PrinterSettings
        'abrimos el diálogo de impresión
        Dim resultado As DialogResult = PrintDialog2.ShowDialog()
        'si e Usuario pulsó Ok en el diálogo,
        'procedemos a imprimir
        If resultado = DialogResult.OK Then
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            sel = 0
            ImprimirListas.DefaultPageSettings.Landscape = True
            ImprimirListas.PrinterSettings = PrintDialog2.PrinterSettings
            ImprimirListas.Print()

        End If

    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        GenerarPromociones()
    End Sub

    ''' <summary>
    ''' After confirmation, writes one Promociones row for each ticked grid row: BuscarPromocion
    ''' decides whether the barcode already has a promotion to update or needs a new one inserted.
    ''' The price comes from the grid's PrecioFactura cell, so it follows the price list loaded at
    ''' that moment.
    ''' </summary>
    Sub GenerarPromociones()
        Dim PromocionesGeneradas As Integer = 0
        Dim Rta As Byte
        Rta = MsgBox("Se generarán las promociones según la selección, el porcentaje y las fechas dadas, si estas ya existieran serán actualizadas ¿Continuar?", MsgBoxStyle.YesNo)
        If Rta = MsgBoxResult.No Then Exit Sub

        Try

            If DataGrid1.Rows.Count > 0 Then
                ' CSng converts the discount for each ticked row; text that is not a number
                ' throws, and the Catch closes the connection and shows the message.
                If Not Descuento.Text = "" Then

                    ' Opened once for the whole loop and shared by BuscarPromocion, whose adapter
                    ' leaves an already open connection open.
                    dbConnection.Open()

                    Dim cont As Integer
                    For cont = 0 To DataGrid1.Rows.Count - 1

                        cmd = New OleDb.OleDbCommand
                        cmd.CommandType = CommandType.Text
                        cmd.Connection = dbConnection


                        RegistroActual = cont

                        ' A checkbox cell never ticked holds Nothing, which compares as False, so
                        ' only ticked rows are written.
                        If DataGrid1.Rows(cont).Cells("Selección").Value = True Then
                            PromocionesGeneradas += 1

                            If BuscarPromocion(DataGrid1.Rows(cont).Cells("CodBarras").Value) = True Then

                                ' OleDb matches ? by position, so parameters are added in
                                ' placeholder order: the four SET values, then the key.
                                cmd.CommandText = "UPDATE Promociones SET Precio=?, [Descuento]=?, [Fecha Desde]=?, [Fecha Hasta]=? WHERE CodProducto=? "

                                cmd.Parameters.Clear()
                                cmd.Parameters.Add("@Precio", OleDb.OleDbType.Currency).Value = DataGrid1.Rows(cont).Cells("PrecioFactura").Value
                                cmd.Parameters.Add("@Descuento", OleDb.OleDbType.Single).Value = CSng(Descuento.Text)
                                ' The start date is cut to midnight, while the end date keeps the
                                ' time of day from DiaHasta.
                                cmd.Parameters.Add("@FechaDesde", OleDb.OleDbType.Date).Value = DiaDesde.Value.Date
                                cmd.Parameters.Add("@FechaHasta", OleDb.OleDbType.Date).Value = DiaHasta.Value
                                cmd.Parameters.Add("@CodProducto", OleDb.OleDbType.WChar, 13).Value = DataGrid1.Rows(cont).Cells("CodBarras").Value

                            Else

                                cmd.CommandText = "INSERT INTO Promociones (CodProducto, Descripcion, Precio, [Descuento], [Fecha Desde], [Fecha Hasta]) VALUES (?, ?, ?, ?, ?, ?)"

                                cmd.Parameters.Clear()
                                cmd.Parameters.Add("@CodProducto", OleDb.OleDbType.WChar, 13).Value = DataGrid1.Rows(cont).Cells("CodBarras").Value
                                cmd.Parameters.Add("@Descripcion", OleDb.OleDbType.WChar, 100).Value = DataGrid1.Rows(cont).Cells("Descripcion").Value
                                cmd.Parameters.Add("@Precio", OleDb.OleDbType.Currency).Value = DataGrid1.Rows(cont).Cells("PrecioFactura").Value
                                cmd.Parameters.Add("@Descuento", OleDb.OleDbType.Single).Value = CSng(Descuento.Text)
                                cmd.Parameters.Add("@FechaDesde", OleDb.OleDbType.Date).Value = DiaDesde.Value.Date
                                cmd.Parameters.Add("@FechaHasta", OleDb.OleDbType.Date).Value = DiaHasta.Value
                            End If

                            cmd.ExecuteNonQuery()
                        End If



                        If Totalregistros = 0 Then RegistroActual = -1
                        JrBtnNet17.Texto = "Registro: " + CStr(RegistroActual + 1) + " de " + CStr(Totalregistros)


                    Next

                    If PromocionesGeneradas = 0 Then msgAviso("¡No se han seleccionado Promociones!")

                    dbConnection.Close()
                Else
                    msgAviso("¡Ingrese un valor de Descuento!")
                End If
            Else
                msgAviso("¡No hay Registros en Promociones!")
            End If

            ' Runs on every path that does not throw, so after either warning above it follows
            ' with a count of 0.
            msgAviso("Se han generado " & PromocionesGeneradas & " Promociones")
        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when Promociones already has at least one row for the barcode. On an exception
    ''' it shows the message and returns False, the Function's default, so GenerarPromociones goes
    ''' on to insert.
    ''' </summary>
    Function BuscarPromocion(ByVal CodBarras As String) As Boolean

        Try
            CambiarCursor()
            Dim dbAdapter As OleDb.OleDbDataAdapter
            Dim dbDataTable As New DataTable
            dbAdapter = New OleDb.OleDbDataAdapter("Select * from  Promociones where [CodProducto]=?", dbConnection)
            dbAdapter.SelectCommand.Parameters.Add("@CodProducto", OleDb.OleDbType.WChar, 13).Value = CodBarras

            dbDataTable.Clear()
            dbAdapter.Fill(dbDataTable)
            If dbDataTable.Rows.Count > 0 Then
                BuscarPromocion = True
            Else
                BuscarPromocion = False
            End If
            MOk()
        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Tag works as an opened flag for VisorPromociones: an empty Tag converts to False, so the
    ''' first click makes the form an MDI child of Principal and shows it, and later clicks only
    ''' bring it to the front.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        CambiarCursor()
        If CBool(VisorPromociones.Tag) Then
            VisorPromociones.BringToFront()
        Else
            VisorPromociones.MdiParent = Principal
            VisorPromociones.Show()
            VisorPromociones.Tag = True
        End If
        MOk()
    End Sub

    ''' <summary>
    ''' Reloading binds the grid to the chosen price field under the alias PrecioFactura; the header
    ''' then needs ConfigGrid2, because CofigGrid runs only at load.
    ''' </summary>
    Private Sub ListaPrecios_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaPrecios.SelectedIndexChanged
        CargarGrilla()
        ConfigGrid2()
    End Sub
End Class
