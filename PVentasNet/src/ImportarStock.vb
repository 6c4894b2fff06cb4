''' <summary>
''' Shows the articles of another Access database whose Stock Nuevo is above zero and dated after
''' My.Settings.FechaStock, then merges that file into the local database. Carga points
''' dbConnection2 at the path in nombrearchdown, fills the filter combos and binds the grid.
''' CargarGrilla reruns the same query with the combo filters, and Preseteo fills the three unbound
''' columns. ImportarDatos empties the local tables and copies them from the file through Jet's
''' external-database syntax. It then rewrites each article's Stock from a snapshot taken before the
''' deletes and may advance FechaStock. The print handlers keep line, row and copy counters across
''' PrintPage calls.
''' </summary>
Public Class ImportarStock
    ''' <summary>
    ''' Field adapter that CargarGrilla gives a new SelectCommand on each load. Carga declares a
    ''' local dbAdapter of the same name, which hides this field inside Carga.
    ''' </summary>
    Private ReadOnly dbAdapter As New OleDb.OleDbDataAdapter
    Private ReadOnly dbDataSet As New DataSet
    ''' <summary>
    ''' Rows bound to DataGrid1. Fill appends, so Carga and CargarGrilla clear it before each
    ''' refill; otherwise articles would be listed twice.
    ''' </summary>
    Private ReadOnly dbDataTable As New DataTable
    ''' <summary>
    ''' Row count of dbDataTable after the last load. Text1_TextChanged compares against it to tell
    ''' that the scan has reached the final row.
    ''' </summary>
    Private Totalregistros As Long
    ''' <summary>
    ''' Zero-based index of the row shown in the counter label. It is -1 when the table is empty, so
    ''' the label reads 0 de 0.
    ''' </summary>
    Private RegistroActual As Long
    Private ReadOnly vali As New Validar
    Private ReadOnly NuevaSeccion As String = ""
    Private ReadOnly NuevoRubro As String = ""
    Private ReadOnly NuevaMarca As String = ""
    Private ReadOnly NuevoEnvase As String = ""
    Private ReadOnly NuevaUnidad As String = ""
    ''' <summary>
    ''' dbAdapter2 and dbDataTable2 hold ImportarDatos' snapshot of the local Articulos, taken
    ''' before any row is deleted. It is the only source of each article's previous Stock and date.
    ''' </summary>
    Private ReadOnly dbAdapter2 As New OleDb.OleDbDataAdapter
    Private ReadOnly dbDataSet2 As New DataSet
    Private ReadOnly dbDataTable2 As New DataTable
    ''' <summary>
    ''' dbAdapter3 and dbDataTable3 read the import file through InicioCarga.dbConnection3.
    ''' ImportarDatos refills them several times.
    ''' </summary>
    Private ReadOnly dbAdapter3 As New OleDb.OleDbDataAdapter
    Private ReadOnly dbDataSet3 As New DataSet
    Private ReadOnly dbDataTable3 As New DataTable

#Region " FILTRO DE IMPORTACION "
    ''' <summary>
    ''' Connection to the chosen import file. Each adapter below that names it receives this same
    ''' object at construction, before Carga sets its ConnectionString, so setting the string in
    ''' Carga retargets all of them. Fill opens and closes the connection around each query because
    ''' it is left closed.
    ''' </summary>
    Public dbConnection2 As New OleDb.OleDbConnection
    ' secciones
    Private ReadOnly SeccionesdbAdapter2 As New OleDb.OleDbDataAdapter("Select * from Secciones order by Codigo", dbConnection2)
    Private ReadOnly SeccionesdbDataset2 As New DataSet
    Private ReadOnly SeccionesdbDatatable2 As New DataTable
    Private ReadOnly SeccionesdbDataRow2 As DataRow
    ' Rubros
    Private ReadOnly RubrosdbAdapter2 As New OleDb.OleDbDataAdapter("Select * from Rubros order by rubro", dbConnection2)
    Private ReadOnly RubrosdbDataset2 As New DataSet
    Private ReadOnly RubrosdbDatatable2 As New DataTable
    Private ReadOnly RubrosdbDataRow2 As DataRow
    'Marcas
    Private ReadOnly MarcasdbAdapter2 As New OleDb.OleDbDataAdapter("Select * from Marcas order by Marca", dbConnection2)
    Private ReadOnly MarcasdbDataset2 As New DataSet
    Private ReadOnly MarcasdbDatatable2 As New DataTable
    Private ReadOnly MarcasdbDataRow2 As DataRow
    'Envases
    Private ReadOnly EnvasesdbAdapter2 As New OleDb.OleDbDataAdapter("Select * from Envases order by Envase", dbConnection2)
    Private ReadOnly EnvasesdbDataset2 As New DataSet
    Private ReadOnly EnvasesdbDatatable2 As New DataTable
    Private ReadOnly EnvasesdbDataRow2 As DataRow
    'Descipciones
    Private ReadOnly DescripciondbAdapter2 As New OleDb.OleDbDataAdapter("Select Descripcion from Articulos order by Descripcion", dbConnection2)
    Private ReadOnly DescripciondbDataset2 As New DataSet
    Private ReadOnly DescripciondbDatatable2 As New DataTable
    Private ReadOnly DescripciondbDataRow2 As DataRow
    'Unidades
    Private ReadOnly UnidadesdbAdapter2 As New OleDb.OleDbDataAdapter("Select * from Unidades order by Unidad", dbConnection2)
    Private ReadOnly UnidadesdbDataset2 As New DataSet
    Private ReadOnly UnidadesdbDatatable2 As New DataTable
    Private ReadOnly UnidadesdbDataRow2 As DataRow

    ' secciones
    Private ReadOnly SeccionesdbAdapter1 As New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Private ReadOnly SeccionesdbDataset1 As New DataSet
    Private ReadOnly SeccionesdbDatatable1 As New DataTable
    Private ReadOnly SeccionesdbDataRow1 As DataRow
    ' Rubros
    Private ReadOnly RubrosdbAdapter1 As New OleDb.OleDbDataAdapter("Select  distinct Rubro from Rubros order by rubro", InicioCarga.dbConnection)
    Private ReadOnly RubrosdbDataset1 As New DataSet
    Private ReadOnly RubrosdbDatatable1 As New DataTable
    Private ReadOnly RubrosdbDataRow1 As DataRow
    'Marcas
    Private ReadOnly MarcasdbAdapter1 As New OleDb.OleDbDataAdapter("Select * from Marcas order by Marca", InicioCarga.dbConnection)
    Private ReadOnly MarcasdbDataset1 As New DataSet
    Private ReadOnly MarcasdbDatatable1 As New DataTable
    Private ReadOnly MarcasdbDataRow1 As DataRow
    'Envases
    Private ReadOnly EnvasesdbAdapter1 As New OleDb.OleDbDataAdapter("Select * from Envases order by Envase", InicioCarga.dbConnection)
    Private ReadOnly EnvasesdbDataset1 As New DataSet
    Private ReadOnly EnvasesdbDatatable1 As New DataTable
    Private ReadOnly EnvasesdbDataRow1 As DataRow
    'Descipciones
    Private ReadOnly DescripciondbAdapter1 As New OleDb.OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", InicioCarga.dbConnection)
    Private ReadOnly DescripciondbDataset1 As New DataSet
    Private ReadOnly DescripciondbDatatable1 As New DataTable
    Private ReadOnly DescripciondbDataRow1 As DataRow
    'Unidades
    Private ReadOnly UnidadesdbAdapter1 As New OleDb.OleDbDataAdapter("Select * from Unidades order by Unidad", InicioCarga.dbConnection)
    Private ReadOnly UnidadesdbDataset1 As New DataSet
    Private ReadOnly UnidadesdbDatatable1 As New DataTable
    Private ReadOnly UnidadesdbDataRow1 As DataRow

    ' Combos DBs
    'Rubros
    Private ReadOnly RubrosdbAdapter As New OleDb.OleDbDataAdapter("Select distinct Rubro from Rubros order by Rubro", dbConnection2)
    Private ReadOnly RubrosdbDataset As New DataSet
    Private ReadOnly RubrosdbDatatable As New DataTable
    Private ReadOnly RubrosdbDataRow As DataRow
    'Marcas
    Private ReadOnly MarcasdbAdapter As New OleDb.OleDbDataAdapter("Select * from Marcas order by Marca", dbConnection2)
    Private ReadOnly MarcasdbDataset As New DataSet
    Private ReadOnly MarcasdbDatatable As New DataTable
    Private ReadOnly MarcasdbDataRow As DataRow
    'Envases
    Private ReadOnly EnvasesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Envases order by Envase", dbConnection2)
    Private ReadOnly EnvasesdbDataset As New DataSet
    Private ReadOnly EnvasesdbDatatable As New DataTable
    Private ReadOnly EnvasesdbDataRow As DataRow
    'Descipciones
    Private ReadOnly DescripciondbAdapter As New OleDb.OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", dbConnection2)
    Private ReadOnly DescripciondbDataset As New DataSet
    Private ReadOnly DescripciondbDatatable As New DataTable
    Private ReadOnly DescripciondbDataRow As DataRow
    'Secciones
    Private ReadOnly SeccionesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection2)
    Private ReadOnly SeccionesdbDataset As New DataSet
    Private ReadOnly SeccionesdbDatatable As New DataTable
    Private ReadOnly SeccionesdbDataRow As DataRow
    'Secciones completadas
    Private ReadOnly SelSeccionesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection2)
    Private ReadOnly SelSeccionesdbDataset As New DataSet
    Private ReadOnly SelSeccionesdbDatatable As New DataTable
    Private ReadOnly SelSeccionesdbDataRow As DataRow

    ''' <summary>
    ''' Codigo of the Seccion chosen in the combo, held as text. When it is empty, CargarGrilla adds
    ''' no section filter.
    ''' </summary>
    Private CodigoSeccion As String

    Private ReadOnly cmd As New OleDb.OleDbCommand
#End Region

    ''' <summary>
    ''' Print state kept between PrintPage calls. linea_actual is the current line on the page,
    ''' linea_producto is the next grid row to print, pagina is the page count and copias is the
    ''' number of copies already produced. Button6_Click and Button8_Click reset them before each
    ''' run.
    ''' </summary>
    Dim linea_actual As Integer = 0
    Dim linea_producto As Integer = 0
    Dim pagina As Integer = 1
    Dim copias As Integer = 1
    Dim i As Integer = 0
    Dim j As Integer = 0
    Dim sel As Integer = 0
    ''' <summary>
    ''' Path of the import file. ImportarDatos copies nombrearchdown.Text into it, and Download
    ''' writes the downloaded file to it.
    ''' </summary>
    Private ArchivoDestinoTemporal As String
    Private ReadOnly DirLocal As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' Button11_Click passes this to Download.
    ''' </summary>
    Private archivoHTTP As String = "http://sample-vendor.example/ventas.accdb"
    Private ReadOnly archivoHTTP2 As String = "http://sample-vendor.example/ventasVacia.accdb"
    Private ReadOnly ArchivoLocal As String = InicioCarga.PathArchivo & "\ventas.accdb"

    ''' <summary>
    ''' Form-level keys: F12 closes the form, Esc empties the search box and reselects the first
    ''' cell, F1 toggles CheckBox1 and F2 toggles CheckBox2. On Error Resume Next lets Rows(0) fail
    ''' silently when the grid is empty.
    ''' </summary>
    Private Sub ImportarStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = e.KeyCode
        Dim shift As Short = e.KeyData \ &H10000
        On Error Resume Next
        If KeyCode = Keys.F12 Then Me.Close()
        If KeyCode = Keys.Escape Then 'ESC
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight) ' color gris
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
        If KeyCode = Keys.F1 Then
            ' Toggling a box also raises its CheckedChanged handler, which performs the same reset
            ' itself; for CheckBox2 it also re-sorts. The lines after the toggle then repeat that
            ' reset.
            If CheckBox1.Checked = True Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight) ' color gris
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
        If KeyCode = Keys.F2 Then
            If CheckBox2.Checked = True Then
                CheckBox2.Checked = False
            Else
                CheckBox2.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight) ' color gris
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reloads everything from the file named in nombrearchdown: first the five filter combos, then
    ''' the grid. Any exception restores the cursor through InicioCarga.MOk and shows the message,
    ''' leaving the controls with whatever they held. The unbound grid columns stay empty
    ''' afterwards, because ConfigGrid runs Preseteo while dbDataTable has just been cleared.
    ''' ImportarStock_Load calls Preseteo itself after Carga.
    ''' </summary>
    Public Sub Carga()
        Try

            InicioCarga.CambiarCursor()
            ' Jet 4.0 OLE DB connection string with InicioCarga.Contraseña as the database
            ' password. ImportarDatos opens both the import file and the local file with this same
            ' password.
            dbConnection2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & nombrearchdown.Text & ";Persist Security Info=false;Jet OLEDB:Database Password=" & InicioCarga.Contraseña & ";"

            'Cargas algunos DataAdapters para rellenar lo combos
            'Rubros
            RubrosdbDatatable.Clear()
            RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
            RubrosdbAdapter.Fill(RubrosdbDatatable)
            Rubro.DataSource = RubrosdbDatatable
            Rubro.DisplayMember = "Rubro"
            Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
            Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            ' Clearing Text after binding leaves no item chosen, so CargarGrilla adds no filter
            ' for this combo until the user picks or types a value. The other combos below work
            ' the same way.
            Rubro.Text = ""

            'Marcas
            MarcasdbDatatable.Clear()
            MarcasdbAdapter.FillSchema(MarcasdbDataset, SchemaType.Source, "Marcas")
            MarcasdbAdapter.Fill(MarcasdbDatatable)
            Marca.DataSource = MarcasdbDatatable
            Marca.DisplayMember = "Marca"
            Marca.AutoCompleteSource = AutoCompleteSource.ListItems
            Marca.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Marca.Text = ""

            'Envases
            EnvasesdbDatatable.Clear()
            EnvasesdbAdapter.FillSchema(EnvasesdbDataset, SchemaType.Source, "Envases")
            EnvasesdbAdapter.Fill(EnvasesdbDatatable)
            Envase.DataSource = EnvasesdbDatatable
            Envase.DisplayMember = "Envase"
            Envase.AutoCompleteSource = AutoCompleteSource.ListItems
            Envase.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Envase.Text = ""

            'Descripciones
            DescripciondbDatatable.Clear()
            DescripciondbAdapter.FillSchema(DescripciondbDataset, SchemaType.Source, "Descripcion")
            DescripciondbAdapter.Fill(DescripciondbDatatable)
            Descripcion.DataSource = DescripciondbDatatable
            Descripcion.DisplayMember = "Descripcion"
            Descripcion.AutoCompleteSource = AutoCompleteSource.ListItems
            Descripcion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Descripcion.Text = ""

            'seciones
            SeccionesdbDatatable.Clear()
            SeccionesdbAdapter.FillSchema(SeccionesdbDataset, SchemaType.Source, "Secciones")
            SeccionesdbAdapter.Fill(SeccionesdbDatatable)
            Seccion.DataSource = SeccionesdbDatatable
            Seccion.DisplayMember = "Seccion"
            Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
            Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Seccion.Text = ""

            'Carga grilla
            dbDataTable.Clear()
            dbDataTable2.Clear()
            ' Local adapter; it hides the dbAdapter field for the rest of Carga. The select mixes
            ' '&' and '+'. In Jet, '&' treats Null as empty text while '+' yields Null. A Null
            ' Envase therefore also drops its ' - ' separator, and a Null unidad drops its leading
            ' space. The inner joins leave out any article whose Rubro, Marca, Envase or Unidad
            ' code has no matching row.
            Dim dbAdapter As New OleDb.OleDbDataAdapter("select " & _
                                                        "(rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, " & _
                                                        "Articulos.Codbarras, Articulos.PrecioFactura, Articulos.Stock, " & _
                                                        "Articulos.[Stock Nuevo], Articulos.[Fecha Stock Nuevo] " & _
                                                        "from ((((Articulos " & _
                                                        "inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) " & _
                                                        "inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo)) " & _
                                                        " inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) " & _
                                                        "inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) " & _
                                                        "where [Articulos].[Stock Nuevo]>0 and Articulos.[Fecha Stock Nuevo]>#" & Format(My.Settings.FechaStock, "MM/dd/yyyy HH:mm:ss") & "#" & _
                                                        " order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection2)

            ' The date literal is written month first inside #...#, the order Jet reads in SQL, so
            ' a day of 12 or less is not taken as the month. Only articles with Stock Nuevo above
            ' zero and a later Fecha Stock Nuevo are loaded.
            dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
            dbAdapter.Fill(dbDataTable)
            ' ConfigGrid runs before binding. With AutoGenerateColumns off, only its seven columns
            ' appear, and the four bound ones take their data by DataPropertyName.
            ConfigGrid()
            DataGrid1.DataSource = dbDataTable

            'Contador de registros
            Totalregistros = dbDataTable.Rows.Count
            ' With no rows the counter reads 'Registro: 0 de 0'. Otherwise RegistroActual keeps
            ' its previous value, which is 0 on the first load, giving 'Registro: 1 de N'.
            If Totalregistros = 0 Then RegistroActual = -1

            JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

            InicioCarga.MOk()
        Catch ex As Exception
            InicioCarga.MOk()
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the grid columns: four are bound to the query by DataPropertyName, then three
    ''' unbound ones follow. Carga binds the table after them; Preseteo fills the unbound ones.
    ''' </summary>
    Public Sub ConfigGrid()
        ' Columns.Clear also drops the three unbound columns, so edited percentages and amounts
        ' are lost on each call.
        DataGrid1.Columns.Clear()
        DataGrid1.AutoGenerateColumns = False
        DataGrid1.AutoResizeColumns()
        DataGrid1.AutoResizeRows()
        DataGrid1.ScrollBars = ScrollBars.Both
        ' Each of these three assignments replaces the previous Font. The grid keeps only the last
        ' one, a bold copy of DefaultCellStyle.Font.
        DataGrid1.Font = New System.Drawing.Font("Microsof Sans Serif", 12)
        DataGrid1.Font = New System.Drawing.Font(CStr(DataGrid1.DefaultCellStyle.Font.Size), 12)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)
        DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' The column is added under the name Decripcion and renamed on the next line to
        ' Descripcion, the name that Text1_TextChanged and the print handler look up.
        DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
        DataGrid1.Columns(0).Name = "Descripcion"
        DataGrid1.Columns(0).DataPropertyName = "Descripcion"
        DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGrid1.Columns(0).Visible = True
        DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
        DataGrid1.Columns(0).Width = 450
        DataGrid1.Columns(0).ReadOnly = True

        DataGrid1.Columns.Add("CodBarras", "Código")
        DataGrid1.Columns("CodBarras").Name = "CodBarras"
        DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
        DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("CodBarras").Visible = True
        DataGrid1.Columns("CodBarras").Width = 150
        DataGrid1.Columns("CodBarras").ReadOnly = True

        DataGrid1.Columns.Add("Stock Nuevo", "Stock Nuevo")
        DataGrid1.Columns("Stock Nuevo").Name = "Stock Nuevo"
        DataGrid1.Columns("Stock Nuevo").DataPropertyName = "Stock Nuevo"
        ' Format '#' shows whole numbers only and leaves the cell empty for zero; for example, 2.6
        ' is shown as 3.
        DataGrid1.Columns("Stock Nuevo").DefaultCellStyle.Format = "#"
        DataGrid1.Columns("Stock Nuevo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Stock Nuevo").Visible = True
        DataGrid1.Columns("Stock Nuevo").ReadOnly = True
        DataGrid1.Columns("Stock Nuevo").Width = 80

        DataGrid1.Columns.Add("Fecha Stock Nuevo", "Fecha Stock Nuevo")
        DataGrid1.Columns("Fecha Stock Nuevo").Name = "Fecha Stock Nuevo"
        DataGrid1.Columns("Fecha Stock Nuevo").DataPropertyName = "Fecha Stock Nuevo"
        DataGrid1.Columns("Fecha Stock Nuevo").DefaultCellStyle.Format = "dd/MM/yyyy HH:mm:ss"
        DataGrid1.Columns("Fecha Stock Nuevo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Fecha Stock Nuevo").Visible = True
        DataGrid1.Columns("Fecha Stock Nuevo").ReadOnly = True
        DataGrid1.Columns("Fecha Stock Nuevo").Width = 200

        ' Index 4 is the checkbox column, the fifth one after the four bound columns. The later
        ' columns are addressed by name.
        Dim i As Integer = 4
        Dim col As New System.Windows.Forms.DataGridViewCheckBoxColumn() ' Declare Column-CheckBox.
        DataGrid1.Columns.Add(col)
        ' DataGridView column lookups by name ignore case, so Preseteo, Button2_Click and
        ' Button3_Click reach this column as 'Importar Stock'.
        DataGrid1.Columns(i).Name = "importar Stock"
        DataGrid1.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns(i).Visible = True
        DataGrid1.Columns(i).DefaultCellStyle.BackColor = Color.Beige

        i += 1

        DataGrid1.Columns.Add("Porcentaje de Stock", "Porcentaje de Stock")
        DataGrid1.Columns("Porcentaje de Stock").Name = "Porcentaje de Stock"
        ' The '%' in a custom format multiplies the value by 100 and shows the percent sign, so
        ' the 0.25 stored by Preseteo displays as '% 25.00'. The column is editable, and
        ' Button11_Click_1 rewrites it from the amount column.
        DataGrid1.Columns("Porcentaje de Stock").DefaultCellStyle.Format = "% 00.00"
        DataGrid1.Columns("Porcentaje de Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Porcentaje de Stock").Visible = True
        DataGrid1.Columns("Porcentaje de Stock").DefaultCellStyle.BackColor = Color.Beige

        i += 1

        ' Editable amount column with the header 'Stock a Importar'. Preseteo fills it as Stock
        ' Nuevo times the percentage cell.
        DataGrid1.Columns.Add("Stock Importado", "Stock a Importar")
        DataGrid1.Columns("Stock Importado").Name = "Stock Importado"
        DataGrid1.Columns("Stock Importado").DefaultCellStyle.Format = "#"
        DataGrid1.Columns("Stock Importado").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Stock Importado").Visible = True
        DataGrid1.Columns("Stock Importado").DefaultCellStyle.BackColor = Color.Beige

        Preseteo()
    End Sub
    ''' <summary>
    ''' Fills the three unbound columns row by row. The percentage cell gets PorcentajeStock.Value /
    ''' 100, the amount cell gets Stock Nuevo times that fraction, and every checkbox is set. For
    ''' example, PorcentajeStock 25 and Stock Nuevo 12 give 0.25 and 3. Running it again overwrites
    ''' any edits. ImportarDatos does not read these cells; it applies PorcentajeStock.Value itself.
    ''' </summary>
    Public Sub Preseteo()
        Dim i As Long
        For i = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(i).Cells("Porcentaje de Stock").Value = PorcentajeStock.Value / 100
        Next i

        For i = 0 To DataGrid1.RowCount - 1
            ' This loop must follow the first one, since it reads the percentage cell that loop
            ' just wrote. 'Stock nuevo' finds the 'Stock Nuevo' column because name lookup ignores
            ' case.
            DataGrid1.Rows(i).Cells("Stock Importado").Value = DataGrid1.Rows(i).Cells("Stock nuevo").Value * DataGrid1.Rows(i).Cells("Porcentaje de Stock").Value
        Next i

        For i = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(i).Cells("Importar Stock").Value = True
        Next i

    End Sub
    ''' <summary>
    ''' Same Esc reset as the form handler, but guarded by RowCount so an empty grid raises no error
    ''' here.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        Dim KeyCode As Short = e.KeyCode
        Dim shift As Short = e.KeyData \ &H10000
        If KeyCode = Keys.F12 Then Me.Close()
        If KeyCode = Keys.Escape Then 'ESC
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight) ' color gris
            DataGrid1.Focus()
            If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Keys.Enter equals 13, the character code that Enter produces in KeyPress. Enter moves focus
    ''' from the search box into the grid and paints the selection red, so the row chosen by
    ''' Text1_TextChanged stands out. With an empty box, the first cell is selected first.
    ''' </summary>
    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        On Error Resume Next
        If KeyAscii = Keys.Enter Then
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
    ''' Incremental search. The text is split on space, comma, period, colon and tab. Each non-empty
    ''' piece gets a trailing '*', the pieces are joined by a space, and CheckBox1 adds a leading
    ''' '*'. For example, 'coca, 500' with CheckBox1 checked becomes '*coca* 500*'. The pattern goes
    ''' into the shared InicioCarga.Cadena, which CargarGrilla also overwrites. Like treats any '#',
    ''' '?' or '[' typed by the user as a pattern character.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.TextChanged
        InicioCarga.Cadena = ""
        Dim vstr As String
        Dim varr() As String 'vectores
        vstr = Text1.Text
        If vstr = "" Then Exit Sub
        varr = (vstr).Split(New Char() {Chr(32), Chr(44), Chr(46), Chr(58), Chr(9)})

        Dim entroalprimero As Boolean = False

        Dim key As String
        For Each key In varr
            If key <> "" Then
                If entroalprimero Then
                    InicioCarga.Cadena = InicioCarga.Cadena & " "
                Else
                    If CheckBox1.Checked = True Then
                        InicioCarga.Cadena = "*" & InicioCarga.Cadena
                    End If
                End If
                InicioCarga.Cadena = InicioCarga.Cadena & key & "*"
                entroalprimero = True
            End If
        Next key

        Dim i As Long
        ' An unclosed '[' in the pattern makes Like throw ArgumentException. The empty Catch then
        ' ends the scan and leaves the selection as it stands.
        Try
        ' Scans the rows from the top and selects the first match. With CheckBox2 checked it
        ' matches CodBarras, otherwise Descripcion, case-insensitively through UCase on both
        ' sides. The sort set by CheckBox2_CheckedChanged therefore decides which match is found
        ' first.
        For i = 0 To DataGrid1.RowCount - 1
            DataGrid1.ClearSelection()
            RegistroActual = i
            If CheckBox2.Checked = True Then
                If UCase(DataGrid1.Rows(i).Cells("CodBarras").Value.ToString) Like UCase(InicioCarga.Cadena) Then
                    DataGrid1.Refresh()
                    DataGrid1.Rows(i).Cells(0).Selected = True
                    Exit For
                End If
            Else
                If UCase(DataGrid1.Rows(i).Cells("Descripcion").Value.ToString) Like UCase(InicioCarga.Cadena) Then
                    DataGrid1.Refresh()
                    DataGrid1.Rows(i).Cells(0).Selected = True
                    Exit For
                End If
            End If
            ' Reached only when the current row did not match, so at the last row the search has
            ' failed. The message shows and the last typed character is removed. That raises
            ' TextChanged again with the shorter text. A one-letter box becomes empty, and that
            ' nested call exits at once.
            If RegistroActual + 1 = Totalregistros Then
                MsgBox("No se encontraron Registros", MsgBoxStyle.Information)

                DataGrid1.ClearSelection()
                DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight) ' color gris
                DataGrid1.Focus()
                DataGrid1.Rows(0).Cells(0).Selected = True
                Text1.Text = Text1.Text.Remove(Text1.Text.Length - 1)
                Text1.SelectionStart = Text1.Text.Length
                Text1.Focus()
            End If
        Next i
        Catch ex As ArgumentException
        End Try

        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
    End Sub

    Private Sub DataGrid1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick
    End Sub
    ''' <summary>
    ''' Keeps the counter label in step with the cell the user moves to.
    ''' </summary>
    Private Sub DataGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter
        RegistroActual = DataGrid1.CurrentRow.Index
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
    End Sub
    Private Sub DataGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid1.KeyDown
    End Sub
    ''' <summary>
    ''' InicioCarga.Sel is 9 only while ItemSel is shown. When InicioCarga.Salida comes back True,
    ''' InicioCarga.NroItem is copied into Proveedor, which CargarGrilla turns into a CodProveedor
    ''' filter.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        InicioCarga.Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida = True Then
            Proveedor.Text = InicioCarga.NroItem
        End If
        InicioCarga.Sel = 0
    End Sub
    ''' <summary>
    ''' Clears every filter and reloads. Preseteo then fills the unbound columns, which the reload
    ''' left empty.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Rubro.Text = ""
        Marca.Text = ""
        Envase.Text = ""
        Proveedor.Text = ""
        Descripcion.Text = ""
        Seccion.Text = ""
        CargarGrilla()
        Preseteo()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()
        Preseteo()
    End Sub
    ''' <summary>
    ''' Reloads the grid from the import file using the filters chosen in the combos, matched
    ''' exactly. On Error Resume Next skips any failing line without a message. Because dbDataTable
    ''' is cleared before Fill, a query that fails leaves the grid empty.
    ''' </summary>
    Public Sub CargarGrilla()
        On Error Resume Next
        InicioCarga.CambiarCursor()

        CargaCodSecciones()

        ' Each filled control appends an 'and' clause. Section and provider codes are inlined
        ' through Val, so only a number reaches the SQL; Val of '12a' is 12. Text filters use '?'
        ' placeholders. For example, filling Rubro and Envase gives ' and Rubro = ? and Envase =
        ' ?'.
        InicioCarga.Cadena = _
        IIf(CodigoSeccion = "", "", " and CodSeccion = " & Val(CodigoSeccion) & "") & _
        IIf(Rubro.Text = "", "", " and Rubro = ?") & _
        IIf(Marca.Text = "", "", " and Marca = ?") & _
        IIf(Envase.Text = "", "", " and Envase = ?") & _
                IIf(Proveedor.Text = "", "", " and CodProveedor = " & Val(Proveedor.Text) & "") & _
                IIf(Descripcion.Text = "", "", " and Descripcion = ?")

        Dim SQl As New OleDb.OleDbCommand("" & _
                                          "select " & _
                                                        "(rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, " & _
                                                        "Articulos.Codbarras, Articulos.PrecioFactura, Articulos.Stock, " & _
                                                        "Articulos.[Stock Nuevo], Articulos.[Fecha Stock Nuevo] " & _
                                                        "from ((((Articulos " & _
                                                        "inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) " & _
                                                        "inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo)) " & _
                                                        " inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) " & _
                                                        "inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) " & _
                                                        "where [Articulos].[Stock Nuevo]>0 and Articulos.[Fecha Stock Nuevo]>#" & Format(My.Settings.FechaStock, "MM/dd/yyyy HH:mm:ss") & "# " & _
        InicioCarga.Cadena & " order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection2)
        ' OleDb binds '?' by position, not by name. These four lines must keep the order Rubro,
        ' Marca, Envase, Descripcion used in the clause string above.
        If Rubro.Text <> "" Then SQl.Parameters.AddWithValue("@Rubro", Rubro.Text)
        If Marca.Text <> "" Then SQl.Parameters.AddWithValue("@Marca", Marca.Text)
        If Envase.Text <> "" Then SQl.Parameters.AddWithValue("@Envase", Envase.Text)
        If Descripcion.Text <> "" Then SQl.Parameters.AddWithValue("@Descripcion", Descripcion.Text)

        dbDataTable.Clear()
        ' Uses the dbAdapter field; the adapter in Carga was local to that method.
        dbAdapter.SelectCommand = SQl
        dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
        dbAdapter.Fill(dbDataTable)
        DataGrid1.DataSource = dbDataTable


        Totalregistros = dbDataTable.Rows.Count
        If Totalregistros = 0 Then RegistroActual = -1

        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
        InicioCarga.MOk()
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Switching the search field empties the box. It then sorts the grid by the column the search
    ''' scans: CodBarras (column 1) or Descripcion (column 0).
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        On Error Resume Next
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight) ' color gris
        DataGrid1.Focus()
        DataGrid1.Rows(0).Cells(0).Selected = True
        If CheckBox2.Checked Then
            DataGrid1.Sort(DataGrid1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        Else
            DataGrid1.Sort(DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End If
        Text1.Focus()
    End Sub
    ''' <summary>
    ''' Changing the leading-'*' option empties the box, so the next keystroke builds a fresh
    ''' pattern.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        On Error Resume Next
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight) ' color gris
        DataGrid1.Focus()
        DataGrid1.Rows(0).Cells(0).Selected = True
        Text1.Focus()
    End Sub

    ''' <summary>
    ''' Draws one page per call. The header is drawn on every page because linea_actual restarts at
    ''' 0 after each break: a logo image, text logo or program name, then the title and column
    ''' headings. Rows are printed from linea_producto onward at x 10, 444, 564 and 675, each at
    ''' FontHeight times linea_actual.
    ''' </summary>
    Private Sub ImprimirPrecioArticulos_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirPrecioArticulos.PrintPage
        Dim boldFont As New Font("arial", 10, FontStyle.Regular)
        Dim titleFont As New Font("arial", 12, FontStyle.Bold)
        Dim FontHeight As Integer = CInt(boldFont.GetHeight(e.Graphics))
        ' The image branch needs SeleccionLogo on and an ImagenLogo.tmp file in the program
        ' folder. The text branch needs SeleccionLogo off and a non-empty Logo. When neither
        ' holds, the program name is printed instead.
        If (My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")) Or (My.Settings.SeleccionLogo = False And Not (My.Settings.Logo = "")) Then

            If My.Settings.SeleccionLogo = True Then
                If (My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")) Then
                    Dim FileLogoImagen As System.Drawing.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")
                    Dim X As Integer = 10 'columnasrestantes
                    Dim Y As Integer = 10 ' Líneas restantes
                    ' This DrawImage overload takes width and height, so the logo is drawn 175 by
                    ' 63 at (10, 10). The five lines added below leave room under it.
                    e.Graphics.DrawImage(FileLogoImagen, X, Y, X + 165, Y + 53)

                End If
            Else
                If IsNothing(My.Settings.Logo) = False And My.Settings.Logo <> "" And IsNothing(My.Settings.FuenteLogo) = False Then
                    Dim VarBrocha = New SolidBrush(My.Settings.ColorLogoFore)
                    e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, VarBrocha, 10, 10)
                    '2- Logo(Texto)
                End If
            End If
            linea_actual = linea_actual + 5
        Else
            linea_actual = linea_actual + 1
            e.Graphics.DrawString(InicioCarga.NOMBREPrograma, titleFont, System.Drawing.Brushes.Black, 5, _
            FontHeight * linea_actual)
            linea_actual = linea_actual + 1
            linea_actual = linea_actual + 1
        End If

        e.Graphics.DrawString("   Listado de Artículos nuevos", titleFont, System.Drawing.Brushes.Black, 0, _
     FontHeight * linea_actual)
        linea_actual += 1
        linea_actual += 1

        e.Graphics.DrawString("Descripción", boldFont, System.Drawing.Brushes.Black, 10, _
                FontHeight * linea_actual)

        e.Graphics.DrawString("código", boldFont, System.Drawing.Brushes.Black, 444, _
                FontHeight * linea_actual)

        e.Graphics.DrawString("Stock Nuevo", boldFont, System.Drawing.Brushes.Black, 564, _
                FontHeight * linea_actual)

        e.Graphics.DrawString("Fecha Stock Nuevo", boldFont, System.Drawing.Brushes.Black, 675, _
                FontHeight * linea_actual)
        linea_actual = linea_actual + 1

        Dim i As Long
        For i = linea_producto To DataGrid1.RowCount - 1

            ' The description is lowercased and cut to 68 characters, and the barcode to 15, so
            ' each stays within its column.
            e.Graphics.DrawString(Mid((DataGrid1.Rows(i).Cells("Descripcion").Value.ToString().ToLower), 1, 68), _
                boldFont, System.Drawing.Brushes.Black, 10, FontHeight * linea_actual)
            e.Graphics.DrawString(Mid(DataGrid1.Rows(i).Cells("codbarras").Value.ToString(), 1, 15), _
                boldFont, System.Drawing.Brushes.Black, 444, FontHeight * linea_actual)

            e.Graphics.DrawString(Format(DataGrid1.Rows(i).Cells("Stock Nuevo").Value, "#"), _
                boldFont, System.Drawing.Brushes.Black, 564, FontHeight * linea_actual)
            e.Graphics.DrawString(Format(DataGrid1.Rows(i).Cells("Fecha Stock Nuevo").Value, "dd/MM/yyyy HH:mm:ss"), _
                boldFont, System.Drawing.Brushes.Black, 675, FontHeight * linea_actual)
            linea_actual += 1

            linea_producto += 1
            ' Breaks the page when the next line would start at or below the bottom margin. For
            ' example, with FontHeight 16 and MarginBounds.Bottom 1000, the break comes once
            ' linea_actual reaches 63, since 63 × 16 = 1008.
            If linea_actual * FontHeight >= e.MarginBounds.Bottom Then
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

        ' Runs after the loop and overrides the HasMorePages it set. When every row is printed and
        ' fewer copies than PrinterSettings.Copies are done, the counters restart for another full
        ' copy on a new page. Otherwise everything is reset, so a later preview or print starts
        ' clean. For example, Copies 2 prints the rows twice, then copias returns to 1. An empty
        ' grid still yields a header-only page per copy.
        If linea_producto >= DataGrid1.RowCount And copias < Me.ImprimirPrecioArticulos.PrinterSettings.Copies Then
            copias = copias + 1
            linea_actual = 0
            linea_producto = 0
            e.HasMorePages = True
        ElseIf linea_producto >= DataGrid1.RowCount Then
            e.HasMorePages = False
            linea_actual = 0
            linea_producto = 0
            copias = 1
        End If

    End Sub
    ''' <summary>
    ''' Prints through the dialog with My.Settings.Impresora preselected. The counters are reset
    ''' only when the user confirms.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = Me.ImprimirPrecioArticulos

        Me.ImprimirPrecioArticulos.DefaultPageSettings.Landscape = False
        ImprimirPrecioArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
        PrintDialog1.PrinterSettings = ImprimirPrecioArticulos.PrinterSettings
        ' Comprueba si el cuadro de dilaogo muestra la selección de impresora.
        Dim result As DialogResult = PrintDialog1.ShowDialog()

        If result = DialogResult.OK Then
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            sel = 0

            ImprimirPrecioArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirPrecioArticulos.Print()
        End If
    End Sub
    ''' <summary>
    ''' Turns the Seccion text into its Codigo. It scans Secciones of the import file for a
    ''' case-insensitive exact name match. No match gives an empty code, and so no section filter.
    ''' On an error the message shows and CodigoSeccion keeps its previous value.
    ''' </summary>
    Public Sub CargaCodSecciones()
        On Error GoTo L0
        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If

        ' Cleared first because Fill appends.
        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
        Dim i As Long
        For i = 0 To SelSeccionesdbDatatable.Rows.Count - 1
            With SelSeccionesdbDatatable.Rows
                If UCase(SelSeccionesdbDatatable.Rows(i).Item("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(i).Item("Codigo").ToString
                    Exit For
                Else
                    CodigoSeccion = ""
                End If
            End With
        Next i
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Resets the print counters before the preview renders.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            sel = 0

            Me.ImprimirPrecioArticulos.DefaultPageSettings.Landscape = False
            ImprimirPrecioArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = Me.ImprimirPrecioArticulos
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks every row; Button3_Click clears them all. ImportarDatos does not read these marks.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Long
        For i = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(i).Cells("Importar Stock").Value = True
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Long
        For i = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(i).Cells("Importar Stock").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Lets the user pick a database file, stores its path in nombrearchdown and reloads through
    ''' Carga. Preseteo is not run here, so the unbound columns stay empty.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            OpenFileDialog1.InitialDirectory = InicioCarga.PathArchivo & "\Autoback"
            OpenFileDialog1.Title = "Seleccionar Base de Datos"
            OpenFileDialog1.Filter = "Archivos Base de Datos(.accdb)|BackUpventas.accdb;ventas.accdb;V-??????.accdb;V-??????.rar;AB??????.accdb;*.accdb|Todos los Archivos (*.*)|*.*"
            OpenFileDialog1.FileName = ""
            Dim result As DialogResult = OpenFileDialog1.ShowDialog()
            If result = DialogResult.OK Then
                nombrearchdown.Text = OpenFileDialog1.FileName
                Carga()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the file named by archivoHTTP, then reloads. Carga runs even when Download fails
    ''' or reports an error, and it then reads whatever path nombrearchdown holds.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Download(archivoHTTP)
        Carga()
    End Sub

    ''' <summary>
    ''' Downloads archivoHTTP to ArchivoDestinoTemporal, overwriting that file, with the progress UI
    ''' shown and a 500 ms connection timeout. The parameter hides the field of the same name. After
    ''' a normal download it hands a connection to the new file to
    ''' InicioCarga.ActualizarBasedeDatosSQL and points nombrearchdown at it.
    ''' </summary>
    Private Sub Download(ByRef archivoHTTP As String)
        Dim DirectorioBaseDatos As String = DirLocal
        ' DateAndTime.Timer counts seconds since midnight, with fractions. Storing it in an
        ' Integer rounds it to whole seconds.
        Dim tempo As Integer = DateAndTime.Timer
        Try
            If DirectorioBaseDatos <> "" Then
                My.Computer.Network.DownloadFile(New Uri(archivoHTTP), ArchivoDestinoTemporal, "", "", True, 500, True)
                ' The elapsed time is rebuilt from its minute and second parts, each rounded by
                ' Format '0' and then converted back to numbers. For example, an elapsed 3.6 gives
                ' 0 × 60 + 4 = 4 and passes. An elapsed 3.4 gives 3 and takes the error message,
                ' which returns before nombrearchdown changes.
                If Format((DateAndTime.Timer - tempo) \ 60, "0") * 60 + Format((DateAndTime.Timer - tempo) Mod 60, "0") <= 3 Then
                    MsgBox("¡¡¡Error!!! Descarga completa en: " & Format((DateAndTime.Timer - tempo) \ 60, "0") & " min. " & Format((DateAndTime.Timer - tempo) Mod 60, "0") & " seg.")
                    Exit Sub
                End If
                MsgBox("Descarga completa en: " & Format((DateAndTime.Timer - tempo) \ 60, "0") & " min. " & Format((DateAndTime.Timer - tempo) Mod 60, "0") & " seg.")

                Dim dbConecction2 As New OleDb.OleDbConnection
                dbConecction2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ArchivoDestinoTemporal & ";Persist Security Info=False;Jet OLEDB:Database Password=" & InicioCarga.Contraseña & ";"
                InicioCarga.ActualizarBasedeDatosSQL(dbConecction2)
                dbConecction2.Dispose()
            End If

            nombrearchdown.Text = ArchivoDestinoTemporal
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ImportarDatos()
    End Sub

    ''' <summary>
    ''' The saved percentage is read before Carga, so that Preseteo, which runs right after, uses
    ''' it.
    ''' </summary>
    Private Sub ImportarStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Importar Stock"
        JrBtnNet1.Texto = "Importar Stock"
        PorcentajeStock.Value = CDec(My.Settings.PorcentajeStock)
        Carga()
        Preseteo()
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Replaces the local database contents with the file in nombrearchdown, then recomputes stock.
    ''' The order matters. The empty-file check comes before any delete. The local Articulos
    ''' snapshot in dbDataTable2 is taken before the deletes. The stock loop runs after the copy, so
    ''' its UPDATE lands on the copied rows. InicioCarga.Errores is False at the start and becomes
    ''' True only when the Catch runs.
    ''' </summary>
    Public Sub ImportarDatos()
        InicioCarga.Errores = False
        Dim Recalcula As Boolean = True
        Try

            ArchivoDestinoTemporal = nombrearchdown.Text

            Dim cmd As New OleDb.OleDbCommand
            Dim cmd2 As New OleDb.OleDbCommand
            ' dbConnection3 points at the import file; InicioCarga.dbConnection is the local
            ' database.
            InicioCarga.dbConnection3.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ArchivoDestinoTemporal & ";Persist Security Info=false;Jet OLEDB:Database Password=" & InicioCarga.Contraseña & ";"
            InicioCarga.dbConnection3.Open()

            cmd = New OleDb.OleDbCommand("SELECT * FROM Articulos", InicioCarga.dbConnection3)
            dbDataTable3.Clear()
            dbAdapter3.SelectCommand = cmd
            dbAdapter3.Fill(dbDataTable3)
            Application.DoEvents()

            Dim Totaldatos As Integer = 0
            Totaldatos = dbDataTable3.Rows.Count
            ' An import file with no articles stops here, before anything local is touched.
            If Totaldatos = 0 Then
                MsgBox("Error en el Archivo, la cantidad de Artículos es 0 , no se puede Continuar")
                InicioCarga.dbConnection3.Close()
                Exit Sub
            End If
            MsgBox("Se importarán " & Totaldatos & " Artículos")
            InicioCarga.dbConnection3.Close()
            '###########################################################################################################
            Label2.Text = "Limpiando Base de Datos 'Ventas.mdb'..."
            Label2.Visible = True
            Application.DoEvents()
            ProgressBar1.Visible = True
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = 200
            Label2.Text = "Cargando datos 'Articulos'..."

            InicioCarga.dbConnection3.Open()
            dbDataTable3.Clear()
            dbAdapter3.SelectCommand = New OleDb.OleDbCommand("Select * from Articulos", InicioCarga.dbConnection3)
            dbAdapter3.Fill(dbDataTable3)
            ProgressBar1.Value = 5

            'Actualización del stock
            InicioCarga.dbConnection.Open()
            ' Snapshot of the local articles, taken before they are deleted. The stock loop reads
            ' each article's previous Stock and Fecha Stock Nuevo from it.
            dbDataTable2.Clear()
            dbAdapter2.SelectCommand = New OleDb.OleDbCommand("Select * from Articulos", InicioCarga.dbConnection)
            dbAdapter2.Fill(dbDataTable2)
            Label2.Text = "Limpiando 'Articulos'..."
            Application.DoEvents()
            cmd.CommandType = CommandType.Text
            ' Each table is emptied by its own command. If any later step throws, the Catch only
            ' closes both connections and shows the message. Tables emptied before that point are
            ' not refilled.
            cmd.CommandText = "DELETE * from Articulos"
            cmd.Connection = InicioCarga.dbConnection
            cmd.ExecuteNonQuery()
            ProgressBar1.Value = 10

            Label2.Text = "Limpiando 'Secciones'..."
            Application.DoEvents()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE * from Secciones"
            cmd.Connection = InicioCarga.dbConnection
            cmd.ExecuteNonQuery()
            ProgressBar1.Value = 20

            Label2.Text = "Limpiando 'Rubros'..."
            Application.DoEvents()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE * from Rubros"
            cmd.Connection = InicioCarga.dbConnection
            cmd.ExecuteNonQuery()
            ProgressBar1.Value = 30

            Label2.Text = "Limpiando 'Marcas'..."
            Application.DoEvents()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE * from Marcas"
            cmd.Connection = InicioCarga.dbConnection
            cmd.ExecuteNonQuery()
            ProgressBar1.Value = 40
            Label2.Text = "Limpiando 'Envases'..."
            Application.DoEvents()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE * from Envases"
            cmd.Connection = InicioCarga.dbConnection
            cmd.ExecuteNonQuery()
            ProgressBar1.Value = 50

            Label2.Text = "Limpiando 'Unidades'..."
            Application.DoEvents()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE * from Unidades"
            cmd.Connection = InicioCarga.dbConnection
            cmd.ExecuteNonQuery()
            ProgressBar1.Value = 60

            Label2.Text = "Limpiando 'Proveedores'..."
            Application.DoEvents()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE * from Proveedores"
            cmd.Connection = InicioCarga.dbConnection
            cmd.ExecuteNonQuery()
            ProgressBar1.Value = 70

            Label2.Text = "Limpiando 'Promociones'..."
            Application.DoEvents()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE * from Promociones"
            cmd.Connection = InicioCarga.dbConnection
            cmd.ExecuteNonQuery()
            ProgressBar1.Value = 80

            'Limpia combos
            Label2.Text = "Limpiando 'Combos'..."
            Application.DoEvents()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE * from Combos"
            cmd.Connection = InicioCarga.dbConnection
            cmd.ExecuteNonQuery()
            ProgressBar1.Value = 90

            ' Reuses dbDataTable3 for a count query on the import file. The full Articulos is
            ' loaded into it again before the stock loop.
            cmd = New OleDb.OleDbCommand("SELECT count(CodBarras) as cantidad FROM Articulos", InicioCarga.dbConnection3)
            dbDataTable3.Clear()
            dbAdapter3.SelectCommand = cmd
            dbAdapter3.Fill(dbDataTable3)
            Application.DoEvents()

            InicioCarga.dbConnection3.Close()

            If Recalcula Then
                Label2.Text = "Borrando 'Articulos'..."
                Application.DoEvents()
                cmd.Connection = InicioCarga.dbConnection3
                cmd.CommandType = CommandType.Text
                ' Jet lets a query on one connection name a table in another database as
                ' [path;Pwd=password].[Table]. This statement therefore runs on the import file's
                ' connection yet targets the local Articulos. It removes local articles whose
                ' barcode is absent from the import file. Both files are opened with
                ' InicioCarga.Contraseña.
                cmd.CommandText = "DELETE  Articulos.* FROM [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Articulos] WHERE Articulos.CodBarras NOT IN (SELECT Articulos.CodBarras FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Articulos])"
                InicioCarga.dbConnection3.Open()
                cmd.ExecuteNonQuery()
                InicioCarga.dbConnection3.Close()

            End If
            ProgressBar1.Value = 100
            Label2.Text = "Copiando 'Secciones'..."
            Application.DoEvents()
            'Actualiza las tablas de definiciones
            cmd.Connection = InicioCarga.dbConnection3
            cmd.CommandType = CommandType.Text
            ' INSERT ... SELECT * copies by column position, so each table must have the same
            ' columns in the same order in both files. Each copy opens dbConnection3 only for its
            ' own statement.
            cmd.CommandText = "INSERT INTO [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Secciones] SELECT * FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Secciones] IN [Secciones] "
            InicioCarga.dbConnection3.Open()
            cmd.ExecuteNonQuery()
            InicioCarga.dbConnection3.Close()
            ProgressBar1.Value = 110

            Label2.Text = "Copiando 'Rubros'..."
            Application.DoEvents()
            cmd.Connection = InicioCarga.dbConnection3
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Rubros] SELECT * FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Rubros] IN [Rubros] "
            InicioCarga.dbConnection3.Open()
            cmd.ExecuteNonQuery()
            InicioCarga.dbConnection3.Close()
            ProgressBar1.Value = 120

            Label2.Text = "Copiando 'Marcas'..."
            Application.DoEvents()
            cmd.Connection = InicioCarga.dbConnection3
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Marcas] SELECT * FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Marcas] IN [Marcas] "
            InicioCarga.dbConnection3.Open()
            cmd.ExecuteNonQuery()
            InicioCarga.dbConnection3.Close()
            ProgressBar1.Value = 130

            Label2.Text = "Copiando 'Envases'..."
            Application.DoEvents()
            cmd.Connection = InicioCarga.dbConnection3
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Envases] SELECT * FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Envases] IN [Envases] "
            InicioCarga.dbConnection3.Open()
            cmd.ExecuteNonQuery()
            InicioCarga.dbConnection3.Close()
            ProgressBar1.Value = 140

            Label2.Text = "Copiando 'Unidades'..."
            Application.DoEvents()
            cmd.Connection = InicioCarga.dbConnection3
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Unidades] SELECT * FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Unidades] IN [Unidades] "
            InicioCarga.dbConnection3.Open()
            cmd.ExecuteNonQuery()
            InicioCarga.dbConnection3.Close()
            ProgressBar1.Value = 150

            Label2.Text = "Copiando 'Proveedores'..."
            Application.DoEvents()
            cmd.Connection = InicioCarga.dbConnection3
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Proveedores] SELECT * FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Proveedores] IN [Proveedores] "
            InicioCarga.dbConnection3.Open()
            cmd.ExecuteNonQuery()
            InicioCarga.dbConnection3.Close()
            ProgressBar1.Value = 160

            Label2.Text = "Copiando 'Articulos'..."
            Application.DoEvents()
            cmd.Connection = InicioCarga.dbConnection3
            cmd.CommandType = CommandType.Text
            ' Copies every imported article row as it is, Stock included. The loop further down
            ' rewrites each copied Stock.
            cmd.CommandText = "INSERT INTO [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Articulos] SELECT * FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Articulos] IN [Articulos] "
            InicioCarga.dbConnection3.Open()
            cmd.ExecuteNonQuery()
            InicioCarga.dbConnection3.Close()

            If Recalcula Then
                Label2.Text = "Agregando 'Articulos'..."
                Application.DoEvents()
                'Agrega a lo nuevo los Artículos que no estaban en el archivo importado
                cmd.Connection = InicioCarga.dbConnection3
                cmd.CommandType = CommandType.Text
                ' Adds imported articles whose barcode is not yet in the local Articulos.
                cmd.CommandText = "INSERT INTO [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Articulos]  SELECT * FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Articulos] WHERE Articulos.CodBarras NOT IN ( SELECT  Articulos.CodBarras  FROM [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Articulos])"
                InicioCarga.dbConnection3.Open()
                cmd.ExecuteNonQuery()
                InicioCarga.dbConnection3.Close()

            End If
            ProgressBar1.Value = 170

            Label2.Text = "Copiando 'Promociones'..."
            Application.DoEvents()
            cmd.Connection = InicioCarga.dbConnection3
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Promociones] SELECT * FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Promociones] IN [Promociones] "
            InicioCarga.dbConnection3.Open()
            cmd.ExecuteNonQuery()
            InicioCarga.dbConnection3.Close()
            ProgressBar1.Value = 180

            '###################################################################
            'Proceso de copia a Combos
            '#################################################

            Label2.Text = "Copiando 'Combos'..."
            Application.DoEvents()
            cmd.Connection = InicioCarga.dbConnection3
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO [" & InicioCarga.dbConnection.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Combos] SELECT * FROM [" & InicioCarga.dbConnection3.DataSource & ";Pwd=" & InicioCarga.Contraseña & "].[Combos] IN [Combos] "
            InicioCarga.dbConnection3.Open()
            cmd.ExecuteNonQuery()
            InicioCarga.dbConnection3.Close()

            ProgressBar1.Value = 190
            If Recalcula Then

                ' Reloads the imported articles, replacing the count row left in dbDataTable3.
                InicioCarga.dbConnection3.Open()
                dbDataTable3.Clear()
                dbAdapter3.SelectCommand = New OleDb.OleDbCommand("Select * from Articulos", InicioCarga.dbConnection3)
                dbAdapter3.Fill(dbDataTable3)
                Application.DoEvents()

                Label2.Text = "Actualizando 'Stock'..."
                Dim cb As String
                Dim cs As Integer
                Dim cr As Integer
                Dim cm As Integer
                Dim ce As Integer
                Dim cu As Integer

                Dim np As String
                Dim fa As Date
                Dim ff As Date
                Dim dv() As DataRow
                Dim i As Integer
                Dim sto_act As Decimal = 0
                Dim sto_nuevo As Decimal = 0
                For i = 0 To dbDataTable3.Rows.Count - 1
                    Label2.Text = "Actualizando 'Stock'..." & i + 1 & " de " & dbDataTable3.Rows.Count
                    Application.DoEvents()
                    ' These are direct assignments from the row. A Null in CodBarras, Descripcion
                    ' or any of the code columns throws and sends control to the outer Catch. The
                    ' remaining articles then keep the Stock copied from the file.
                    cb = dbDataTable3.Rows(i)("CodBarras")
                    cs = dbDataTable3.Rows(i)("CodSeccion")
                    cr = dbDataTable3.Rows(i)("CodRubro")
                    cm = dbDataTable3.Rows(i)("CodMarca")
                    ce = dbDataTable3.Rows(i)("CodEnvase")
                    cu = dbDataTable3.Rows(i)("CodUnidad")
                    np = dbDataTable3.Rows(i)("Descripcion")
                    ' A Null new stock counts as zero, and a Null new-stock date takes the
                    ' fallback date literal. That literal is not later than a fa that also fell
                    ' back, so such a row adds nothing.
                    sto_nuevo = IIf(IsDBNull(dbDataTable3.Rows(i)("Stock Nuevo")), 0, dbDataTable3.Rows(i)("Stock Nuevo"))
                    ff = IIf(IsDBNull(dbDataTable3.Rows(i)("Fecha Stock Nuevo")), "1/1/2000", dbDataTable3.Rows(i)("Fecha Stock Nuevo"))
                    ' Looks up the barcode in the pre-import snapshot, doubling any quote so the
                    ' filter string stays valid. A barcode missing from the snapshot gives an
                    ' empty array; dv(0) then throws, and the Catch below starts from zero stock
                    ' and the fallback date.
                    dv = dbDataTable2.Select("CodBarras ='" & cb.Replace("'", "''") & "'")
                    Dim nuevoprecio As Decimal = 0
                    sto_act = 0
                    Try

                        If IsNothing(dv(0)) = True Then
                            sto_act = 0
                            fa = "1/1/2000"
                        Else
                            sto_act = IIf(IsDBNull(dv(0)("Stock")), 0, dv(0)("Stock"))
                            fa = IIf(IsDBNull(dv(0)("Fecha Stock Nuevo")), "1/1/2000", dv(0)("Fecha Stock Nuevo"))
                        End If
                    Catch ex As Exception
                        sto_act = 0
                        fa = "1/1/2000"
                    End Try

                    ' By default the article keeps its pre-import local stock, which replaces the
                    ' Stock the copy brought in from the file.
                    nuevoprecio = sto_act

                    ' Stock is added only when the imported row has new stock and its date is
                    ' later than fa, the date of the local article as it was before the import
                    ' (dbDataTable2).
                    If sto_nuevo > 0 AndAlso ff > fa Then
                        ' With CodUnidad 0 the added share is truncated to a whole number;
                        ' otherwise it stays fractional. For example, sto_act 10, sto_nuevo 7 and
                        ' PorcentajeStock 50 give 10 + Int(3.5) = 13 when cu is 0, or 13.5
                        ' otherwise.
                        If cu = 0 Then
                            ' sumarle los porcentajes
                            nuevoprecio = sto_act + Int(sto_nuevo * PorcentajeStock.Value / 100)
                        Else
                            nuevoprecio = sto_act + sto_nuevo * PorcentajeStock.Value / 100
                        End If
                    End If

                    cmd.CommandType = CommandType.Text
                    ' The two '?' are bound by position, so Stock must be added before CodBarras.
                    ' The command runs on the local connection, which holds the rows just copied
                    ' in.
                    cmd.CommandText = "UPDATE Articulos SET Stock=? WHERE CodBarras=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Stock", CDbl(nuevoprecio))
                    cmd.Parameters.AddWithValue("@CodBarras", cb)
                    cmd.Connection = InicioCarga.dbConnection
                    cmd.ExecuteNonQuery()
                    Application.DoEvents()

                Next
                ' ff is the date of the last row the loop handled, in the order the file returned
                ' them, not the largest date. It only ever moves FechaStock forward. The saved
                ' value then limits the next Carga or CargarGrilla to later Stock Nuevo dates.
                If ff > My.Settings.FechaStock Then
                    My.Settings.FechaStock = ff
                    My.Settings.Save()
                End If
                InicioCarga.dbConnection.Close()

                InicioCarga.dbConnection3.Close()
            End If
            ProgressBar1.Value = 200
            Label2.Text = "Datos Copiados..."
            Application.DoEvents()
            MsgBox("¡Datos Incorporados a la Base de Datos con Éxito!", MsgBoxStyle.Information)


        Catch ex As Exception
            ' Closing both connections lets a later attempt open them again; InicioCarga.Errores
            ' records the failure.
            InicioCarga.dbConnection3.Close()
            InicioCarga.dbConnection.Close()
            MsgBox(ex.Message)
            InicioCarga.Errores = True
        End Try
    End Sub

    ''' <summary>
    ''' Reapplies PorcentajeStock to every row. This discards edited percentages and amounts and
    ''' checks every row again.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        Preseteo()
    End Sub

    ''' <summary>
    ''' Recomputes each row's percentage from the edited amount. For example, 3 to import out of a
    ''' Stock Nuevo of 12 gives 0.25, shown as '% 25.00'. Stock Nuevo is above zero for every loaded
    ''' row because the query requires it.
    ''' </summary>
    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim i As Long
        For i = 0 To DataGrid1.RowCount - 1
            DataGrid1.Rows(i).Cells("Porcentaje de Stock").Value = DataGrid1.Rows(i).Cells("Stock Importado").Value / DataGrid1.Rows(i).Cells("Stock Nuevo").Value
        Next i

    End Sub
End Class
