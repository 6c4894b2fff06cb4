' Shows a searchable pick list for one catalog, chosen by Sel values 1 to 18, and hands the chosen
' row back through values that are not fields of this class: DescripcionItem, NroItem, the
' PrecioItem values, NroRow and Salida. On Shown the form reads the local-code prefix from
' ConfigComercio and calls CargarGrilla, which fills dbDataTable and lets CofigGrid build bound
' columns. Each edit of Text1 turns the typed words into two patterns. FiltrarGrilla uses the SQL
' one to re-query articles and clients, and a VB Like scan uses the other to select the first
' matching grid row. Enter or a click runs Seleccion and closes with Salida True, while F12 closes
' with Salida left False. Option Compare Text makes every string = and Like in this class
' case-insensitive.
Option Compare Text
Imports System.Data.OleDb


Friend Class ItemSel
    Inherits System.Windows.Forms.Form
    Dim dbDataSet As DataSet = New DataSet
    ''' <summary>
    ''' The one table reused for every load. CargarGrilla and FiltrarGrilla clear its rows and fill
    ''' it again, while DataGrid1 stays bound to it, so the record counter always reads its current
    ''' row count.
    ''' </summary>
    Dim dbDataTable As DataTable = New DataTable ' Se crea la tabla en memoria
    ''' <summary>
    ''' Row count shown in the counter label. It is refreshed after each fill and before the
    ''' last-row test in Text1_TextChanged.
    ''' </summary>
    Dim Totalregistros As Integer
    ''' <summary>
    ''' Zero-based index of the row the counter reports. It is set to -1 when the table is empty, so
    ''' the label then reads "Registro: 0 de 0".
    ''' </summary>
    Dim RegistroActual As Integer
    ''' <summary>
    ''' Prefix for local article codes, used by the Sel = 16 query. ItemSel_Shown replaces it from
    ''' ConfigComercio, and "24" stays when that table has no rows or the field is empty.
    ''' </summary>
    Dim Digitos As String = "24"
    ''' <summary>
    ''' Only the first configuration row after ordering by RazonSocial is used. As with any
    ''' DbDataAdapter, Fill opens and closes InicioCarga.dbConnection itself when it is found
    ''' closed.
    ''' </summary>
    Dim ConfigComerciodbAdapter As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", InicioCarga.dbConnection)
    Dim ConfigComerciodbDataset As New DataSet
    Dim ConfigComerciodbDatatable As New DataTable
    ''' <summary>
    ''' Holds the configuration row that ItemSel_Shown picks.
    ''' </summary>
    Dim ConfigComerciodbDataRow As DataRow


    ''' <summary>
    ''' Form-level keys. F12 closes without a choice, so Salida keeps the False set by CargarGrilla.
    ''' Escape clears the search, and F1 and F2 flip the global and code search modes. On Error
    ''' Resume Next lets the later steps run when the grid is empty and Rows(0) does not exist.
    ''' </summary>
    Private Sub ItemSel_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        On Error Resume Next

        If KeyCode = System.Windows.Forms.Keys.F12 Then
            Me.Close()
        End If
        If KeyCode = System.Windows.Forms.Keys.Escape Then
            ' Clearing the text raises Text1_TextChanged, which searches again with an empty
            ' pattern. For articles and clients, that reloads every row through FiltrarGrilla's
            ' "%" pattern.
            Text1.Text = ""
            DataGrid1.ClearSelection()
            ' Restores the normal highlight color, undoing the red that Text1_KeyPress sets when
            ' Enter hands focus to the grid.
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            ' Focusing the grid, selecting cell (0,0) and then focusing Text1 again leaves the
            ' first row marked while the user keeps typing.
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

        If KeyCode = System.Windows.Forms.Keys.F1 Then
            ' Changing the check box also raises BusquedaGlobal_CheckedChanged, which performs the
            ' same clear-and-reselect steps.
            If BusquedaGlobal.Checked Then
                BusquedaGlobal.Checked = False
            Else
                BusquedaGlobal.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

        If KeyCode = System.Windows.Forms.Keys.F2 Then
            ' Changing this box also raises BusquedaPorCodigo_CheckedChanged, which re-sorts the
            ' grid by the code column or by the first column.
            If BusquedaPorCodigo.Checked Then
                BusquedaPorCodigo.Checked = False
            Else
                BusquedaPorCodigo.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Loads the catalog for the current Sel. At most one branch runs: it fills dbDataTable and
    ''' sets the window caption and the JrBtnNet1 label, and a Sel outside 1 to 18 leaves the table
    ''' empty. The method then rebuilds the columns, binds the grid and refreshes the counter.
    ''' </summary>
    Sub CargarGrilla()
        ' Clear removes rows only, so a reload keeps the column schema from earlier fills.
        dbDataTable.Clear()

        If Sel = 1 Then
            ' Descripcion2 joins rubro, marca, description, envase, quantity and unit into one
            ' searchable text. In Access SQL, & treats Null as empty while + yields Null, so a
            ' missing envase drops its trailing ' - ' and a missing unit drops the space before
            ' it. The inner joins leave out articles whose rubro, marca, envase or unit row is
            ' missing.
            Dim Sql As New OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.CodBarras, Articulos.Stock, Articulos.Costo, Articulos.PrecioFactura, Articulos.PrecioFactura2, Articulos.PrecioFactura3 from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Articulos"
            JrBtnNet1.Texto = "Seleccionar Artículos"
        End If

        ' The whole-table loads (Sel 2 to 10, 13, 14 and 17) use select *, so the DataPropertyName
        ' of each column CofigGrid adds must equal a column name of that table.
        If Sel = 2 Then
            Dim Sql As New OleDbDataAdapter("select Vendedores.* from Vendedores order by Vendedores.Apellido", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Vendedores"
            JrBtnNet1.Texto = "Seleccionar Vendedores"
        End If

        If Sel = 3 Then
            Dim Sql As New OleDbDataAdapter("select Documentos.* from Documentos order by Documentos.Codigo", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Documentos"
            JrBtnNet1.Texto = "Seleccionar Documentos"
        End If

        If Sel = 4 Then
            Dim Sql As New OleDbDataAdapter("select Clientes.* from Clientes order by Clientes.Nombre", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Clientes"
            JrBtnNet1.Texto = "Seleccionar Clientes"

        End If

        If Sel = 5 Then
            Dim Sql As New OleDbDataAdapter("select Rubros.* from Rubros order by Rubros.Rubro", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Rubros"
            JrBtnNet1.Texto = "Seleccionar Rubros"

        End If

        If Sel = 6 Then
            Dim Sql As New OleDbDataAdapter("select Marcas.* from Marcas order by Marcas.Marca", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Marcas"
            JrBtnNet1.Texto = "Seleccionar Marcas"
        End If

        If Sel = 7 Then
            Dim Sql As New OleDbDataAdapter("select Unidades.* from Unidades order by Unidades.Unidad", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Unidades"
            JrBtnNet1.Texto = "Seleccionar Unidades"
        End If

        If Sel = 8 Then
            Dim Sql As New OleDbDataAdapter("select Envases.* from Envases order by Envases.Envase", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Envases"
            JrBtnNet1.Texto = "Seleccionar Envases"
        End If

        If Sel = 9 Then
            Dim Sql As New OleDbDataAdapter("select Proveedores.* from Proveedores order by Proveedores.Denominacion", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Proveedores"
            JrBtnNet1.Texto = "Seleccionar Proveedores"
        End If

        If Sel = 10 Then
            Dim Sql As New OleDbDataAdapter("select IVAComprador.* from IVAComprador order by IVAComprador.codigo", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "IVA Comprador"
            JrBtnNet1.Texto = "Seleccionar IVA Comprador"
        End If

        If Sel = 11 Then
            ' Lists 11, 12 and 15 return a single text column with no code, so the code-search
            ' option is hidden for them.
            BusquedaPorCodigo.Visible = False
            ' UNION removes duplicates, so a town present in both Clientes and Proveedores shows
            ' once. The empty-string condition belongs to the Proveedores half of the union.
            Dim Sql As New OleDbDataAdapter("Select distinct Localidad From Clientes union Select distinct Localidad From Proveedores where Localidad<>'' Order By Localidad", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Localidades"
            JrBtnNet1.Texto = "Seleccionar Localidades"
        End If

        If Sel = 12 Then
            BusquedaPorCodigo.Visible = False
            Dim Sql As New OleDbDataAdapter("Select distinct Provincia From Clientes union Select distinct Provincia From Proveedores where Provincia<>'' Order By Provincia", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Provincias"
            JrBtnNet1.Texto = "Seleccionar Provincias"
        End If

        If Sel = 13 Then
            Dim Sql As New OleDbDataAdapter("select IVAVendedor.* from IVAVendedor order by IVAVendedor.Codigo", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "IVA Vendedor"
            JrBtnNet1.Texto = "Seleccionar IVA Vendedor"
        End If

        If Sel = 14 Then
            ' Codigo > 0 leaves out payment types coded zero or below.
            Dim Sql As New OleDbDataAdapter("select TiposDePagos.* from TiposDePagos where Codigo>0 order by TiposDePagos.Codigo", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Tipo De Pago"
            JrBtnNet1.Texto = "Seleccionar Tipo De Pago"
        End If

        If Sel = 15 Then
            BusquedaPorCodigo.Visible = False
            ' Only distinct descriptions are loaded, so different articles sharing a description
            ' collapse into one row.
            Dim Sql As New OleDbDataAdapter("Select distinct Descripcion From Articulos Order By Descripcion", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Descripciones de Artículos"
            JrBtnNet1.Texto = "Seleccionar Descripciones de Artículos"
        End If

        If Sel = 16 Then
            ' Same article query as Sel 1, limited to codes starting with Digitos. The single ?
            ' receives Digitos & "%", so "24" becomes "24%", which matches "2401" but not "1240".
            Dim Sql As New OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.CodBarras, Articulos.Stock, Articulos.Costo, Articulos.PrecioFactura, Articulos.PrecioFactura2, Articulos.PrecioFactura3 from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) where CodBarras Like ? order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)
            ' OleDb binds ? markers by position, so the parameter name here is only a label.
            Sql.SelectCommand.Parameters.Add("@Digitos", OleDb.OleDbType.WChar, 100).Value = Digitos & "%"
            Sql.Fill(dbDataTable)
            Me.Text = "Articulos"
            JrBtnNet1.Texto = "Seleccionar Artículos Locales"
        End If

        If Sel = 17 Then
            Dim Sql As New OleDbDataAdapter("select Secciones.* from Secciones order by Secciones.Seccion", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Seccion"
            JrBtnNet1.Texto = "Seleccionar Secciones"
        End If

        If Sel = 18 Then
            ' Sel 18 loads the same rows as Sel 1; CofigGrid shows Costo for it instead of the
            ' three prices.
            Dim Sql As New OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.CodBarras, Articulos.Stock, Articulos.Costo, Articulos.PrecioFactura, Articulos.PrecioFactura2, Articulos.PrecioFactura3 from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)
            Sql.Fill(dbDataTable)
            Me.Text = "Articulos"
            JrBtnNet1.Texto = "Seleccionar Artículos"

        End If

        ' Bind after CofigGrid, which removes the columns generated by binding and adds its own,
        ' bound by DataPropertyName (Mono generates them again when a column is added to a bound grid).
        DataGrid1.AutoGenerateColumns = False
        ' Salida stays False until a click or Enter in the grid sets it after Seleccion, so
        ' closing any other way reports no choice.
        Salida = False
        CofigGrid()
        DataGrid1.DataSource = dbDataTable


        ' The counter is 1-based. With 30 rows and RegistroActual at 0 it shows "Registro: 1 de
        ' 30"; with no rows RegistroActual becomes -1 and it shows "Registro: 0 de 0".
        Totalregistros = dbDataTable.Rows.Count
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

    End Sub
    ''' <summary>
    ''' Rebuilds DataGrid1's columns for the current Sel. Each column is added by name and header,
    ''' then bound to a dbDataTable field through DataPropertyName. Text1_TextChanged looks columns
    ''' up by Name and Seleccion reads them by index, so names and order here must stay in step with
    ''' both.
    ''' </summary>
    Sub CofigGrid()
        ' Drops the previous layout, including any columns created by an earlier binding.
        DataGrid1.Columns.Clear()
        DataGrid1.ScrollBars = ScrollBars.Both
        ' Only the last of these three font assignments stays in effect: the bold form of the
        ' default cell style font.
        DataGrid1.Font = New Font("Microsof Sans Serif", 12)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font.Size(), 12)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)
        DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        If Sel = 1 Then

            ' The column is added as "Decripcion" and then renamed "Descripcion2", which is the
            ' name Text1_TextChanged searches and the field the article query returns.
            DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
            DataGrid1.Columns(0).Name = "Descripcion2"
            DataGrid1.Columns(0).DataPropertyName = "Descripcion2"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True
            DataGrid1.Columns(0).Width = 550
            ' Fill mode lets the description take the width the fixed-width columns leave over.
            DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            DataGrid1.Columns.Add("CodBarras", "Código")
            DataGrid1.Columns("CodBarras").Name = "CodBarras"
            DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
            DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("CodBarras").Visible = True
            DataGrid1.Columns("CodBarras").Width = 150

            DataGrid1.Columns.Add("PrecioFactura", "Precio 1" & Divisa)
            DataGrid1.Columns("PrecioFactura").Name = "PrecioFactura"
            DataGrid1.Columns("PrecioFactura").DataPropertyName = "PrecioFactura"
            ' Prices use a standard currency format string beginning with "C", so the current
            ' culture supplies the symbol and separators; Divisa is appended to the header text.
            DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("PrecioFactura").Visible = True
            DataGrid1.Columns("PrecioFactura").Width = 90

            DataGrid1.Columns.Add("PrecioFactura2", "Precio 2" & Divisa)
            DataGrid1.Columns("PrecioFactura2").Name = "PrecioFactura2"
            DataGrid1.Columns("PrecioFactura2").DataPropertyName = "PrecioFactura2"
            DataGrid1.Columns("PrecioFactura2").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("PrecioFactura2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("PrecioFactura2").Visible = True
            DataGrid1.Columns("PrecioFactura2").Width = 90

            DataGrid1.Columns.Add("PrecioFactura3", "Precio 3" & Divisa)
            DataGrid1.Columns("PrecioFactura3").Name = "PrecioFactura3"
            DataGrid1.Columns("PrecioFactura3").DataPropertyName = "PrecioFactura3"
            DataGrid1.Columns("PrecioFactura3").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("PrecioFactura3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("PrecioFactura3").Visible = True
            DataGrid1.Columns("PrecioFactura3").Width = 90


            DataGrid1.Columns.Add("Stock", "Stock")
            DataGrid1.Columns("Stock").Name = "Stock"
            DataGrid1.Columns("Stock").DataPropertyName = "Stock"
            ' Stock shows three decimals, so 12.5 displays as 12.500.
            DataGrid1.Columns("Stock").DefaultCellStyle.Format = "0.000"
            DataGrid1.Columns("Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("Stock").Visible = True
            DataGrid1.Columns("Stock").Width = 90
        End If

        If Sel = 2 Then

            DataGrid1.Columns.Add("Apellido", "Apellido")
            ' Right after each Add the new column is reached by index, so index n is the n-th
            ' column added. Seleccion reads Codigo at index 2 and Nombre at index 1.
            DataGrid1.Columns(0).Name = "Apellido"
            DataGrid1.Columns(0).DataPropertyName = "Apellido"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("Nombre", "Nombre")
            DataGrid1.Columns(1).Name = "Nombre"
            DataGrid1.Columns(1).DataPropertyName = "Nombre"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(2).Name = "Codigo"
            DataGrid1.Columns(2).DataPropertyName = "Codigo"
            ' Format "#" prints nothing for a zero code, while the "0" used in the other lists
            ' prints 0; a code of 15 shows as 15 either way.
            DataGrid1.Columns(2).DefaultCellStyle.Format = "#"
            DataGrid1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(2).Visible = True

            DataGrid1.Columns.Add("Turno", "Turno")
            DataGrid1.Columns(3).Name = "Turno"
            DataGrid1.Columns(3).DataPropertyName = "Turno"
            DataGrid1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(3).Visible = True

            DataGrid1.Columns.Add("Direccion", "Dirección")
            DataGrid1.Columns(4).Name = "Direccion"
            DataGrid1.Columns(4).DataPropertyName = "Direccion"
            DataGrid1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(4).Visible = True

            DataGrid1.Columns.Add("Telefono", "Teléfono")
            DataGrid1.Columns(5).Name = "Telefono"
            DataGrid1.Columns(5).DataPropertyName = "Telefono"
            DataGrid1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(5).Visible = True

        End If

        ' Seleccion reads TipoDocumento, Codigo and CodImpresion from indexes 0, 1 and 2, so this
        ' order must be kept.
        If Sel = 3 Then
            DataGrid1.Columns.Add("Tipo Documento", "Tipo Documento")
            DataGrid1.Columns(0).Name = "TipoDocumento"
            DataGrid1.Columns(0).DataPropertyName = "TipoDocumento"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(1).Name = "Codigo"
            DataGrid1.Columns(1).DataPropertyName = "Codigo"
            DataGrid1.Columns(1).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True

            DataGrid1.Columns.Add("CodImpresion", "Código Impresión")
            DataGrid1.Columns(2).Name = "CodImpresion"
            DataGrid1.Columns(2).DataPropertyName = "CodImpresion"
            DataGrid1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(2).Visible = True

        End If

        ' Client grid. Seleccion takes the code from index 1, and Text1_TextChanged matches
        ' Nombre, Domicilio and Localidad by column name.
        If Sel = 4 Then

            DataGrid1.Columns.Add("Nombre", "Nombre")
            DataGrid1.Columns(0).Name = "Nombre"
            DataGrid1.Columns(0).DataPropertyName = "Nombre"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(1).Name = "Codigo"
            DataGrid1.Columns(1).DataPropertyName = "Codigo"
            DataGrid1.Columns(1).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True

            DataGrid1.Columns.Add("Domicilio", "Dirección")
            DataGrid1.Columns(2).Name = "Domicilio"
            DataGrid1.Columns(2).DataPropertyName = "Domicilio"
            DataGrid1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(2).Visible = True

            DataGrid1.Columns.Add("Localidad", "Localidad")
            DataGrid1.Columns(3).Name = "Localidad"
            DataGrid1.Columns(3).DataPropertyName = "Localidad"
            DataGrid1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            DataGrid1.Columns(3).Visible = True

            DataGrid1.Columns.Add("Provincia", "Provincia")
            DataGrid1.Columns(4).Name = "Provincia"
            DataGrid1.Columns(4).DataPropertyName = "Provincia"
            DataGrid1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(4).Visible = True

            DataGrid1.Columns.Add("TipoDocumento", "T.Doc.")
            DataGrid1.Columns(5).Name = "TipoDocumento"
            DataGrid1.Columns(5).DataPropertyName = "TipoDocumento"
            DataGrid1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(5).Visible = True

            DataGrid1.Columns.Add("NroDocumento", "Nro Doc.")
            DataGrid1.Columns(6).Name = "NroDocumento"
            DataGrid1.Columns(6).DataPropertyName = "NroDocumento"
            DataGrid1.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(6).Visible = True


            DataGrid1.Columns.Add("Saldo", "Saldo")
            DataGrid1.Columns(7).Name = "Codigo"
            DataGrid1.Columns(7).DataPropertyName = "Saldo"
            ' Saldo shows two decimals, so -3.5 displays as -3.50.
            DataGrid1.Columns(7).DefaultCellStyle.Format = "0.00"
            DataGrid1.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(7).Visible = True
        End If

        ' Rubros, Marcas, Unidades, Envases and Secciones (Sel 5 to 8 and 17) share one layout:
        ' the name first, the code at index 1 that Seleccion returns in NroItem, then the remarks.
        If Sel = 5 Then

            DataGrid1.Columns.Add("Rubro", "Rubro")
            DataGrid1.Columns(0).Name = "Rubro"
            DataGrid1.Columns(0).DataPropertyName = "Rubro"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(1).Name = "Codigo"
            DataGrid1.Columns(1).DataPropertyName = "Codigo"
            DataGrid1.Columns(1).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True


            DataGrid1.Columns.Add("Observaciones", "Observaciones")
            DataGrid1.Columns(2).Name = "Observaciones"
            DataGrid1.Columns(2).DataPropertyName = "Observaciones"
            DataGrid1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(2).Visible = True
        End If

        If Sel = 6 Then

            DataGrid1.Columns.Add("Marca", "Marca")
            DataGrid1.Columns(0).Name = "Marca"
            DataGrid1.Columns(0).DataPropertyName = "Marca"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(1).Name = "Codigo"
            DataGrid1.Columns(1).DataPropertyName = "Codigo"
            DataGrid1.Columns(1).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True


            DataGrid1.Columns.Add("Observaciones", "Observaciones")
            DataGrid1.Columns(2).Name = "Observaciones"
            DataGrid1.Columns(2).DataPropertyName = "Observaciones"
            DataGrid1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(2).Visible = True
        End If

        If Sel = 7 Then

            DataGrid1.Columns.Add("Unidad", "Unidad")
            DataGrid1.Columns(0).Name = "Unidad"
            DataGrid1.Columns(0).DataPropertyName = "Unidad"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(1).Name = "Codigo"
            DataGrid1.Columns(1).DataPropertyName = "Codigo"
            DataGrid1.Columns(1).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True


            DataGrid1.Columns.Add("Observaciones", "Observaciones")
            DataGrid1.Columns(2).Name = "Observaciones"
            DataGrid1.Columns(2).DataPropertyName = "Observaciones"
            DataGrid1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(2).Visible = True
        End If

        If Sel = 8 Then

            DataGrid1.Columns.Add("Envase", "Envase")
            DataGrid1.Columns(0).Name = "Envase"
            DataGrid1.Columns(0).DataPropertyName = "Envase"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(1).Name = "Codigo"
            DataGrid1.Columns(1).DataPropertyName = "Codigo"
            DataGrid1.Columns(1).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True


            DataGrid1.Columns.Add("Observaciones", "Observaciones")
            DataGrid1.Columns(2).Name = "Observaciones"
            DataGrid1.Columns(2).DataPropertyName = "Observaciones"
            DataGrid1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(2).Visible = True
        End If

        ' The supplier code is the seventh column, index 6, which is where Seleccion reads it.
        If Sel = 9 Then

            DataGrid1.Columns.Add("Denominacion", "Denominación")
            DataGrid1.Columns(0).Name = "Denominacion"
            DataGrid1.Columns(0).DataPropertyName = "Denominacion"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("NombreContacto", "Nombre Contacto")
            DataGrid1.Columns(1).Name = "NombreContacto"
            DataGrid1.Columns(1).DataPropertyName = "NombreContacto"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(1).Visible = True

            DataGrid1.Columns.Add("Domicilio", "Dirección")
            DataGrid1.Columns(2).Name = "Domicilio"
            DataGrid1.Columns(2).DataPropertyName = "Domicilio"
            DataGrid1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(2).Visible = True

            DataGrid1.Columns.Add("Localidad", "Localidad")
            DataGrid1.Columns(3).Name = "Localidad"
            DataGrid1.Columns(3).DataPropertyName = "Localidad"
            DataGrid1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(3).Visible = True

            DataGrid1.Columns.Add("Provincia", "Provincia")
            DataGrid1.Columns(4).Name = "Provincia"
            DataGrid1.Columns(4).DataPropertyName = "Provincia"
            DataGrid1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(4).Visible = True

            DataGrid1.Columns.Add("Telefono", "Teléfono")
            DataGrid1.Columns(5).Name = "Telefono"
            DataGrid1.Columns(5).DataPropertyName = "Telefono"
            DataGrid1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(5).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(6).Name = "Codigo"
            DataGrid1.Columns(6).DataPropertyName = "Codigo"
            DataGrid1.Columns(6).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(6).Visible = True
        End If

        ' IVA lists (Sel 10 and 13) show description and code, and the code at index 1 is what
        ' Seleccion returns.
        If Sel = 10 Then

            DataGrid1.Columns.Add("Descripcion", "Descripción")
            DataGrid1.Columns(0).Name = "Descripcion"
            DataGrid1.Columns(0).DataPropertyName = "Descripcion"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(1).Name = "Codigo"
            DataGrid1.Columns(1).DataPropertyName = "Codigo"
            DataGrid1.Columns(1).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True


        End If

        ' Single-column lists (Sel 11, 12 and 15) return their text through DescripcionItem.
        If Sel = 11 Then

            DataGrid1.Columns.Add("Localidad", "Localidad")
            DataGrid1.Columns(0).Name = "Localidad"
            DataGrid1.Columns(0).DataPropertyName = "Localidad"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True

        End If

        If Sel = 12 Then

            DataGrid1.Columns.Add("Provincia", "Provincia")
            DataGrid1.Columns(0).Name = "Provincia"
            DataGrid1.Columns(0).DataPropertyName = "Provincia"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True
        End If

        If Sel = 13 Then

            DataGrid1.Columns.Add("Descripcion", "Descripción")
            DataGrid1.Columns(0).Name = "Descripcion"
            DataGrid1.Columns(0).DataPropertyName = "Descripcion"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(1).Name = "Codigo"
            DataGrid1.Columns(1).DataPropertyName = "Codigo"
            DataGrid1.Columns(1).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True
        End If

        If Sel = 14 Then

            ' Sel 14 returns both the code at index 1 and the payment-type name at index 0.
            DataGrid1.Columns.Add("TiposDePago", "Tipo De Pago")
            DataGrid1.Columns(0).Name = "TiposDePago"
            DataGrid1.Columns(0).DataPropertyName = "TiposDePago"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(0).Visible = True

            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(1).Name = "Codigo"
            DataGrid1.Columns(1).DataPropertyName = "Codigo"
            DataGrid1.Columns(1).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True

        End If

        If Sel = 15 Then

            DataGrid1.Columns.Add("Descripcion", "Descripción")
            DataGrid1.Columns(0).Name = "Descripcion"
            DataGrid1.Columns(0).DataPropertyName = "Descripcion"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True


        End If

        ' Local articles use the same column order as Sel 1, so Seleccion finds the code, three
        ' prices and stock at indexes 1 to 5.
        If Sel = 16 Then
            DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
            DataGrid1.Columns(0).Name = "Descripcion2"
            DataGrid1.Columns(0).DataPropertyName = "Descripcion2"
            DataGrid1.Columns(0).Width = 550
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True
            DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            DataGrid1.Columns.Add("CodBarras", "Código")
            DataGrid1.Columns("CodBarras").Name = "CodBarras"
            DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
            DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("CodBarras").Visible = True


            DataGrid1.Columns.Add("PrecioFactura", "Precio " & Divisa)
            DataGrid1.Columns("PrecioFactura").Name = "PrecioFactura"
            DataGrid1.Columns("PrecioFactura").DataPropertyName = "PrecioFactura"
            DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("PrecioFactura").Visible = True
            DataGrid1.Columns("PrecioFactura").Width = 90


            DataGrid1.Columns.Add("PrecioFactura2", "Precio 2" & Divisa)
            DataGrid1.Columns("PrecioFactura2").Name = "PrecioFactura2"
            DataGrid1.Columns("PrecioFactura2").DataPropertyName = "PrecioFactura2"
            DataGrid1.Columns("PrecioFactura2").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("PrecioFactura2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("PrecioFactura2").Visible = True
            DataGrid1.Columns("PrecioFactura2").Width = 90


            DataGrid1.Columns.Add("PrecioFactura3", "Precio 3" & Divisa)
            DataGrid1.Columns("PrecioFactura3").Name = "PrecioFactura3"
            DataGrid1.Columns("PrecioFactura3").DataPropertyName = "PrecioFactura3"
            DataGrid1.Columns("PrecioFactura3").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("PrecioFactura3").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("PrecioFactura3").Visible = True
            DataGrid1.Columns("PrecioFactura3").Width = 90

            DataGrid1.Columns.Add("Stock", "Stock")
            DataGrid1.Columns("Stock").Name = "Stock"
            DataGrid1.Columns("Stock").DataPropertyName = "Stock"
            DataGrid1.Columns("Stock").DefaultCellStyle.Format = "0.000"
            DataGrid1.Columns("Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("Stock").Visible = True
        End If


        If Sel = 17 Then

            DataGrid1.Columns.Add("Seccion", "Seccion")
            DataGrid1.Columns(0).Name = "Seccion"
            DataGrid1.Columns(0).DataPropertyName = "Seccion"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True


            DataGrid1.Columns.Add("Codigo", "Código")
            DataGrid1.Columns(1).Name = "Codigo"
            DataGrid1.Columns(1).DataPropertyName = "Codigo"
            DataGrid1.Columns(1).DefaultCellStyle.Format = "0"
            DataGrid1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns(1).Visible = True

            DataGrid1.Columns.Add("Observaciones", "Observaciones")
            DataGrid1.Columns(2).Name = "Observaciones"
            DataGrid1.Columns(2).DataPropertyName = "Observaciones"
            DataGrid1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(2).Visible = True

        End If

        ' Cost view with four columns: description, code, Costo and Stock, in place of the three
        ' prices.
        If Sel = 18 Then
            DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
            DataGrid1.Columns(0).Name = "Descripcion2"
            DataGrid1.Columns(0).DataPropertyName = "Descripcion2"
            DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGrid1.Columns(0).Visible = True
            DataGrid1.Columns(0).Width = 550
            DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            DataGrid1.Columns.Add("CodBarras", "Código")
            DataGrid1.Columns("CodBarras").Name = "CodBarras"
            DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
            DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("CodBarras").Visible = True
            DataGrid1.Columns("CodBarras").Width = 150

            DataGrid1.Columns.Add("Costo", "Costo " & Divisa)
            DataGrid1.Columns("Costo").Name = "Costo"
            DataGrid1.Columns("Costo").DataPropertyName = "Costo"
            DataGrid1.Columns("Costo").DefaultCellStyle.Format = "C" & D
            DataGrid1.Columns("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("Costo").Visible = True
            DataGrid1.Columns("Costo").Width = 90


            DataGrid1.Columns.Add("Stock", "Stock")
            DataGrid1.Columns("Stock").Name = "Stock"
            DataGrid1.Columns("Stock").DataPropertyName = "Stock"
            DataGrid1.Columns("Stock").DefaultCellStyle.Format = "0.000"
            DataGrid1.Columns("Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGrid1.Columns("Stock").Visible = True
            DataGrid1.Columns("Stock").Width = 90
        End If

        ' Article lists keep their fixed and Fill widths. Every other list sizes its columns and
        ' rows once, to what they hold at this call.
        If Sel <> 1 And Sel <> 16 And Sel <> 18 Then
            DataGrid1.AutoResizeColumns()
            DataGrid1.AutoResizeRows()
        End If
    End Sub
    ''' <summary>
    ''' Re-queries the database with a SQL Like pattern, but only for articles (Sel 1, 16, 18) and
    ''' clients (Sel 4). Every other list returns at once and is searched only in memory by
    ''' Text1_TextChanged. The query follows the two check boxes, and code search wins when both are
    ''' checked.
    ''' </summary>
    Sub FiltrarGrilla(ByVal Cadena As String)

        If Not (Sel = 1 Or Sel = 16 Or Sel = 18 Or Sel = 4) Then
            Exit Sub
        End If


        ' An empty pattern becomes "%", which matches every row, so clearing the search box
        ' reloads the full list.
        If Cadena = "" Then
            Cadena = "%"
        End If

        Dim sql2 As String
        Dim SqlCommand As OleDbCommand
        Dim dbDataAdapter As OleDbDataAdapter = New OleDbDataAdapter
        Dim ex As Exception

        If Sel = 4 Then
            If BusquedaPorCodigo.Checked Then
                ' Client code search applies Codigo Like to the pattern ("12%" after typing 12)
                ' and orders the results by code.
                SqlCommand = New OleDbCommand("select Clientes.* from Clientes  where Codigo Like ? order by Clientes.Codigo", InicioCarga.dbConnection)

                SqlCommand.Parameters.Add("@CadenaSQL", OleDb.OleDbType.WChar, 100).Value = Cadena

            ElseIf BusquedaGlobal.Checked Then
                ' Global client search tests one pattern against three fields. Each ? gets its own
                ' parameter, added in the order the markers appear.
                sql2 = "select Clientes.* from Clientes  where Nombre Like ? Or Domicilio Like ? Or Localidad Like ? order by Clientes.Nombre"
                SqlCommand = New OleDbCommand(sql2, InicioCarga.dbConnection)
                SqlCommand.Parameters.Add("@Nombre", OleDb.OleDbType.WChar, 100).Value = Cadena
                SqlCommand.Parameters.Add("@Domicilio", OleDb.OleDbType.WChar, 100).Value = Cadena
                SqlCommand.Parameters.Add("@Localidad", OleDb.OleDbType.WChar, 100).Value = Cadena
            Else
                sql2 = "select Clientes.* from Clientes  where Nombre Like ? order by Clientes.Nombre"
                SqlCommand = New OleDbCommand(sql2, InicioCarga.dbConnection)
                SqlCommand.Parameters.Add("@Nombre", OleDb.OleDbType.WChar, 100).Value = Cadena
            End If

        Else
            If BusquedaPorCodigo.Checked Then
                ' Article code search passes the pattern both as typed and upper-cased, one per ?
                ' marker, and orders by code first.
                SqlCommand = New OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.CodBarras, Articulos.Stock, Articulos.Costo, Articulos.PrecioFactura, Articulos.PrecioFactura2, Articulos.PrecioFactura3 from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) Where (Articulos.CodBarras like ?) or (Articulos.CodBarras like ?)  order by Articulos.CodBarras, rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)

                SqlCommand.Parameters.Add("@CadenaSQL", OleDb.OleDbType.WChar, 100).Value = Cadena
                SqlCommand.Parameters.Add("@UCadenaSQL", OleDb.OleDbType.WChar, 100).Value = UCase(Cadena)
            ElseIf BusquedaGlobal.Checked Then
                ' Global and default article searches send the same SQL. They differ only in the
                ' pattern Text1_TextChanged builds: global mode adds a leading %, so the words may
                ' appear anywhere in Descripcion2.
                SqlCommand = New OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.CodBarras, Articulos.Stock, Articulos.Costo, Articulos.PrecioFactura,Articulos.PrecioFactura2, Articulos.PrecioFactura3 from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) Where (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) like ?  order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)
                SqlCommand.Parameters.Add("@UCadenaSQL", OleDb.OleDbType.WChar, 100).Value = UCase(Cadena)
            Else
                SqlCommand = New OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.CodBarras, Articulos.Stock, Articulos.Costo, Articulos.PrecioFactura,Articulos.PrecioFactura2, Articulos.PrecioFactura3 from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) Where (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) like ?  order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", InicioCarga.dbConnection)
                SqlCommand.Parameters.Add("@UCadenaSQL", OleDb.OleDbType.WChar, 100).Value = UCase(Cadena)
            End If
        End If

        Try

            ' Rows are cleared before Fill, so when the query fails the grid shows an empty list
            ' and the catch shows the provider's message.
            dbDataTable.Clear()
            dbDataAdapter.SelectCommand = SqlCommand
            ' Fill appends the new rows to the cleared table and adds any returned columns it
            ' lacks.
            dbDataAdapter.Fill(dbDataTable)
            DataGrid1.DataSource = dbDataTable

            Totalregistros = dbDataTable.Rows.Count
            If Totalregistros = 0 Then RegistroActual = -1
            JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

        Catch ex

            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Runs on every edit of the search box. It splits the text into words and builds Cadena, with
    ''' * for VB Like, and Cadena2, with % for SQL, then re-queries through FiltrarGrilla. It then
    ''' walks the grid and selects the first row whose search column matches Cadena. On Error Resume
    ''' Next keeps the walk going past cells that cannot be read.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged

        On Error Resume Next

        Dim Oldtextswitch As Boolean
        Dim i As Long
        Dim Pals() As String
        Dim pal As String

        ' Cadena and Cadena2 are not fields of this class; both are rebuilt from scratch on every
        ' change.
        Cadena = ""
        Cadena2 = ""


        ' Space, comma, period, colon and tab separate words. Consecutive separators produce empty
        ' elements, which the loop skips.
        Pals = Text1.Text.Split(" ", ",", ".", ":", Chr(9))
        ' Oldtextswitch turns True after the first element, even an empty one. So with a leading
        ' separator the first word gets a space before it and no leading wildcard.
        Oldtextswitch = False

        For Each pal In Pals
            If pal <> "" Then
                If Oldtextswitch Then
                    Cadena = Cadena & " "
                    Cadena2 = Cadena2 & " "
                Else
                    If BusquedaGlobal.Checked Then
                        Cadena = "*" & Cadena
                        Cadena2 = "%" & Cadena2
                    End If
                End If
                ' Each word is followed by a wildcard and separated by one space. "coca 1" gives
                ' Cadena "coca* 1*" and Cadena2 "coca% 1%", and global mode adds a leading
                ' wildcard: "*coca* 1*" and "%coca% 1%".
                Cadena = Cadena & pal & "*"
                Cadena2 = Cadena2 & pal & "%"
            End If
            Oldtextswitch = True
        Next pal
        FiltrarGrilla(Cadena2)


        ' Walks the rows in their current display order. RegistroActual follows the index, so
        ' after a match it points at the selected row.
        For i = 0 To DataGrid1.RowCount - 1

            DataGrid1.ClearSelection()
            RegistroActual = i

            ' Article rows are matched on CodBarras in code mode and on Descripcion2 otherwise,
            ' with both sides upper-cased.
            If Sel = 1 Or Sel = 16 Or Sel = 18 Then

                If BusquedaPorCodigo.Checked Then
                    ' A DBNull cell turns into "" with ToString, so an empty field matches only a
                    ' pattern that accepts the empty string.
                    If UCase(DataGrid1.Rows(i).Cells("CodBarras").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        ' Selecting cell 0 does not move CurrentCell, so Seleccion later copies
                        ' the first selected cell into CurrentCell before reading the row.
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("Descripcion2").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If
            ' Lists 2 to 10, 13, 14 and 17 search the code column in code mode and the list's main
            ' text column otherwise.
            If Sel = 2 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("Apellido").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If
            If Sel = 3 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("TipoDocumento").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If

            If Sel = 4 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    ' Clients match when any of Nombre, Domicilio or Localidad fits, whether
                    ' global mode is on or off.
                    If UCase(DataGrid1.Rows(i).Cells("Nombre").Value.ToString()) Like UCase(Cadena) Or UCase(DataGrid1.Rows(i).Cells("Domicilio").Value.ToString()) Like UCase(Cadena) Or UCase(DataGrid1.Rows(i).Cells("Localidad").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If

            End If

            If Sel = 5 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("Rubro").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If

            If Sel = 6 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("Marca").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If

            If Sel = 7 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("Unidad").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If

            If Sel = 8 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("Envase").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If

            If Sel = 9 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("Denominacion").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If

            If Sel = 10 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("Descripcion").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If

            ' Lists 11, 12 and 15 have a single column and ignore the code-search option.
            If Sel = 11 Then
                If UCase(DataGrid1.Rows(i).Cells("Localidad").Value.ToString()) Like UCase(Cadena) Then
                    DataGrid1.Refresh()
                    DataGrid1.Rows(i).Cells(0).Selected = True
                    Exit For
                End If
            End If

            If Sel = 12 Then
                If UCase(DataGrid1.Rows(i).Cells("Provincia").Value.ToString()) Like UCase(Cadena) Then
                    DataGrid1.Refresh()
                    DataGrid1.Rows(i).Cells(0).Selected = True
                    Exit For
                End If
            End If

            If Sel = 13 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("Descripcion").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If

            If Sel = 14 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("TiposDePago").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If


            If Sel = 15 Then
                If UCase(DataGrid1.Rows(i).Cells("Descripcion").Value.ToString()) Like UCase(Cadena) Then
                    DataGrid1.Refresh()
                    DataGrid1.Rows(i).Cells(0).Selected = True
                    Exit For
                End If
            End If

            If Sel = 17 Then
                If BusquedaPorCodigo.Checked Then
                    If UCase(DataGrid1.Rows(i).Cells("Codigo").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                Else
                    If UCase(DataGrid1.Rows(i).Cells("Seccion").Value.ToString()) Like UCase(Cadena) Then
                        DataGrid1.Refresh()
                        DataGrid1.Rows(i).Cells(0).Selected = True
                        Exit For
                    End If
                End If
            End If

            ' Runs for every row. The test below succeeds only on the last row, and only when that
            ' row did not match, because a match leaves the loop through Exit For first.
            Totalregistros = dbDataTable.Rows.Count
            If RegistroActual + 1 = Totalregistros Then


                ' Article lists skip the message, since their rows came from FiltrarGrilla's
                ' query. An empty Cadena never shows it either.
                If Not (Sel = 1 Or Sel = 16 Or Sel = 18) And Cadena <> "" Then

                    MsgBox("No se encontraron Registros")
                    DataGrid1.ClearSelection()
                    DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
                    DataGrid1.Focus()
                    DataGrid1.Rows(0).Cells(0).Selected = True
                    ' Removing the last character changes Text1, so this handler runs again with
                    ' the shorter text. Typing "ROX" when no row starts with "ROX" drops back to
                    ' "RO" and selects the first row matching "RO*".
                    Text1.Text = Text1.Text.Remove(Text1.Text.Length - 1)
                    ' Puts the caret at the end so typing continues after the shortened text.
                    Text1.SelectionStart = Text1.Text.Length
                    Text1.Focus()
                End If

            End If

        Next


        ' After the loop, RegistroActual is the matched row, or the last row visited when nothing
        ' matched.
        Totalregistros = dbDataTable.Rows.Count
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros


    End Sub

    ''' <summary>
    ''' F12 and Escape in the search box act as in the form handler. On Error Resume Next takes
    ''' effect only once Escape is pressed, because it sits inside that branch.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode

        If KeyCode = System.Windows.Forms.Keys.F12 Then Me.Close()

        If KeyCode = System.Windows.Forms.Keys.Escape Then
            On Error Resume Next
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter hands control to the grid. With an empty box the first row is selected, the selection
    ''' color turns red until a reset path restores the highlight, and focus moves so the next Enter
    ''' reaches DataGrid1_KeyDown.
    ''' </summary>
    Private Sub Text1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        On Error Resume Next
        If KeyAscii = 13 Then
            If Text1.Text = "" Then DataGrid1.Rows(0).Cells(0).Selected = True
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Red
            DataGrid1.Focus()
        End If
        ' The character is written back unchanged; only a null character is marked handled.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the current grid row into the result variables, reading cells by index in the column
    ''' order CofigGrid creates. Under On Error Resume Next a failed read, such as DBNull into a
    ''' numeric variable, leaves that variable as it was and continues.
    ''' </summary>
    Sub Seleccion()
        On Error Resume Next

        ' With no rows nothing is copied, yet the click and Enter handlers still set Salida True
        ' after this returns.
        If DataGrid1.Rows.Count = 0 Then Exit Sub
        ' Selection made from code does not move CurrentCell, so the first selected cell is made
        ' current before CurrentRow is read.
        If DataGrid1.SelectedCells.Count > 0 Then DataGrid1.CurrentCell = DataGrid1.SelectedCells(0)
        If Sel = 1 Or Sel = 16 Or Sel = 18 Then
            ' For article lists laid out as in Sel 1 and 16: the code goes to DescripcionItem, the
            ' full description to DescripcionItem2, prices 1 to 3 from indexes 2 to 4, and stock
            ' from index 5.
            DescripcionItem = DataGrid1.CurrentRow.Cells(1).Value.ToString
            DescripcionItem2 = DataGrid1.CurrentRow.Cells(0).Value.ToString
            PrecioItem = DataGrid1.CurrentRow.Cells(2).Value
            PrecioItem2 = DataGrid1.CurrentRow.Cells(3).Value
            PrecioItem3 = DataGrid1.CurrentRow.Cells(4).Value
            StockItem = DataGrid1.CurrentRow.Cells(5).Value
        End If

        If Sel = 2 Then
            ' Vendor code from index 2 and Nombre from index 1.
            NroItem = DataGrid1.CurrentRow.Cells(2).Value
            DescripcionItem = DataGrid1.CurrentRow.Cells(1).Value.ToString
        End If

        If Sel = 3 Then
            NroItem = DataGrid1.CurrentRow.Cells(1).Value
            DescripcionItem = DataGrid1.CurrentRow.Cells(0).Value.ToString
            CodImpresionItem = DataGrid1.CurrentRow.Cells(2).Value.ToString
        End If

        If Sel = 4 Then
            NroItem = DataGrid1.CurrentRow.Cells(1).Value
        End If

        If Sel = 5 Then
            NroItem = DataGrid1.CurrentRow.Cells(1).Value
        End If

        If Sel = 6 Then
            NroItem = DataGrid1.CurrentRow.Cells(1).Value
        End If

        If Sel = 7 Then
            NroItem = DataGrid1.CurrentRow.Cells(1).Value
        End If

        If Sel = 8 Then
            NroItem = DataGrid1.CurrentRow.Cells(1).Value
        End If

        ' The supplier code sits at index 6, the last of the seven supplier columns.
        If Sel = 9 Then
            NroItem = DataGrid1.CurrentRow.Cells(6).Value
        End If


        If Sel = 10 Then
            NroItem = DataGrid1.CurrentRow.Cells(1).Value
        End If

        If Sel = 11 Then
            DescripcionItem = DataGrid1.CurrentRow.Cells(0).Value.ToString
        End If

        If Sel = 12 Then
            DescripcionItem = DataGrid1.CurrentRow.Cells(0).Value.ToString
        End If

        If Sel = 13 Then
            NroItem = DataGrid1.CurrentRow.Cells(1).Value
        End If

        If Sel = 14 Then
            NroItem = DataGrid1.CurrentRow.Cells(1).Value
            DescripcionItem = DataGrid1.CurrentRow.Cells(0).Value.ToString
        End If

        If Sel = 15 Then
            DescripcionItem = DataGrid1.CurrentRow.Cells(0).Value.ToString
        End If
        If Sel = 17 Then
            NroItem = DataGrid1.CurrentRow.Cells(1).Value
        End If

        ' Position of the chosen row in the grid's current order, which changes when a code sort
        ' is applied.
        NroRow = DataGrid1.CurrentRow.Index

    End Sub
    Private Sub DataGrid1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellClick

    End Sub

    Private Sub DataGrid1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

    End Sub

    Private Sub DataGrid1_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellEnter

    End Sub
    ''' <summary>
    ''' Any click on the grid takes the current row and closes the form with Salida True; there is
    ''' no separate confirm step.
    ''' </summary>
    Private Sub DataGrid1_Click(sender As Object, e As System.EventArgs) Handles DataGrid1.Click
        Seleccion()
        Salida = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any data error in the grid shows a generic message and sends the ^Z key string through
    ''' SendKeys to the active window.
    ''' </summary>
    Private Sub DataGrid1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid1.DataError

        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")

    End Sub

    ''' <summary>
    ''' Updates the counter when focus enters the grid. With no current row, reading
    ''' CurrentRow.Index throws and the catch falls back to 0, and an empty table then turns it into
    ''' -1.
    ''' </summary>
    Private Sub DataGrid1_Enter(sender As Object, e As System.EventArgs) Handles DataGrid1.Enter
        Try
            If IsNothing(DataGrid1.CurrentRow.Index) Then
                RegistroActual = 0
            Else
                RegistroActual = DataGrid1.CurrentRow.Index
            End If
        Catch ex As Exception
            RegistroActual = 0
        End Try

        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

    End Sub

    ''' <summary>
    ''' Enter takes the row and closes with Salida True, Escape resets the search and returns to
    ''' Text1, and F12 closes without a choice. Exceptions are shown as a message.
    ''' </summary>
    Private Sub DataGrid1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGrid1.KeyDown
        Try

            If e.KeyCode = System.Windows.Forms.Keys.Return Then
                Seleccion()
                Salida = True
                Me.Close()
            End If
            ' Clearing Text1 here also re-runs the search, which reloads articles and clients
            ' through FiltrarGrilla.
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                Text1.Text = ""
                DataGrid1.ClearSelection()
                DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
                DataGrid1.Focus()
                DataGrid1.Rows(0).Cells(0).Selected = True
                Text1.Focus()
            End If

            If e.KeyCode = System.Windows.Forms.Keys.F12 Then
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Changing global mode clears the search and reselects the first row. With an empty grid
    ''' Rows(0) throws and the catch shows the message.
    ''' </summary>
    Private Sub BusquedaGlobal_CheckedChanged(sender As Object, e As System.EventArgs) Handles BusquedaGlobal.CheckedChanged
        Try
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BusquedaPorCodigo_CheckedChanged(sender As Object, e As System.EventArgs) Handles BusquedaPorCodigo.CheckedChanged

        Try
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            ' Code mode sorts by CodBarras for articles and by Codigo elsewhere. Sorting a bound
            ' grid reorders its view, so row indexes such as NroRow follow the new order.
            If BusquedaPorCodigo.Checked Then
                If (Sel = 1 Or Sel = 16 Or Sel = 18) Then
                    DataGrid1.Sort(DataGrid1.Columns("CodBarras"), System.ComponentModel.ListSortDirection.Ascending)
                Else
                    DataGrid1.Sort(DataGrid1.Columns("Codigo"), System.ComponentModel.ListSortDirection.Ascending)
                End If
            Else
                ' Leaving code mode sorts by column 0, the main text column in every layout.
                DataGrid1.Sort(DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

            End If
            Text1.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Shown fires after the form is first displayed; this is where configuration and catalog are
    ''' loaded.
    ''' </summary>
    Private Sub ItemSel_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Try
            ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)

            If ConfigComerciodbDatatable.Rows.Count <> 0 Then
                ConfigComerciodbDataRow = ConfigComerciodbDatatable.Rows(0)

                If Not ConfigComerciodbDataRow Is Nothing Then
                    ' ToString turns a DBNull field into "", which the next test replaces with
                    ' "24".
                    Digitos = ConfigComerciodbDataRow("digitosiniciocodlocal").ToString()
                    If Digitos = "" Then
                        Digitos = "24"
                    End If
                Else
                    Digitos = "24"

                End If
            End If

            ' Runs after Digitos is settled, because the Sel = 16 query reads it.
            CargarGrilla()

        Catch ex As Exception
            ' A failure in the configuration read or in CargarGrilla shows the message and leaves
            ' the grid as far as it was loaded.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
