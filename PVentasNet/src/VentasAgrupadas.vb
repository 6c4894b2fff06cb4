' Loading the form fills the lookup combos and printer options, then Limpiar and CargarGrilla show
' today's grouped sales. CargarGrilla resolves the section code (CargaCodSecciones) and the
' document type, builds one parameterized query whose filter text and parameters both come from
' Filtros, and binds the result to DataGridVentas. A second query with the same filters counts
' distinct sales for the bars below the grid. Printing and preview both go through the PrintPage
' event to ImprimeArticulos, which reads rows straight from the grid. ImprimeArticulos keeps its
' row position, page and copy numbers and running totals in form fields, so these must be at their
' start values when a print job begins.
Imports System.Data.OleDb
''' <summary>
''' Screen that lists sales grouped by article, the twin of ComprasAgrupadas over the sales tables
''' (Historico, Pagos, Clientes). It offers filter controls, a paginated printed report with
''' totals, Excel export, and links to the sales viewers.
''' </summary>
Public Class VentasAgrupadas

    ''' <summary>
    ''' Read from My.Settings.MC on every printed page. It lengthens the printed description by MC
    ''' characters and, through FuenteLineas, moves the other printed columns right by MC times half
    ''' the font size.
    ''' </summary>
    Private MC As Integer

    ''' <summary>
    ''' Feeds the Seccion combo. A separate adapter and table, declared next, are refilled by
    ''' CargaCodSecciones to map the typed section name to its code.
    ''' </summary>
    Private SeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Private SeccionesdbDataset As New DataSet
    Private SeccionesdbDatatable As New DataTable

    ''' <summary>
    ''' Refilled on each CargaCodSecciones call, so a section added after the form loaded is still
    ''' matched.
    ''' </summary>
    Private SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Private SelSeccionesdbDatatable As New DataTable

    ''' <summary>
    ''' Code of the section whose name matches Seccion.Text, or empty when none does. Filtros adds
    ''' the section condition only when this is not empty, so CargaCodSecciones has to run before
    ''' Filtros.
    ''' </summary>
    Private CodigoSeccion As String = ""

    ''' <summary>
    ''' Holds one row per till. Load binds it to the Cajas combo, and Cargaropciones refills the
    ''' same table, makes NroCaja its key and reads this till's printer settings from it.
    ''' </summary>
    Private ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Private ConfiguracionCajadbDataset As New DataSet
    Private ConfiguracionCajadbDataTable As New DataTable
    Private ConfiguracionCajadbDataRow As DataRow

    ''' <summary>
    ''' Only the TipoDocumento column is read, so Cargaropciones can show the first column of the
    ''' result in ComboDoc.
    ''' </summary>
    Private DocumentosCajadbAdapter2 As New OleDbDataAdapter("select TipoDocumento from Documentos", dbConnection)
    Private DocumentosCajadbDataSet2 As New DataSet

    Private TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", dbConnection)
    Private TPagosdbDataset As New DataSet
    Private TPagosdbDatatable As New DataTable
    ''' <summary>
    ''' Index of the next grid row to print. It survives between PrintPage calls so each page
    ''' resumes where the previous one stopped, and goes back to 0 after the last row or on a
    ''' printing error.
    ''' </summary>
    Private linea As Integer
    ''' <summary>
    ''' Number of the copy being printed, shown in the page header and compared with the printer's
    ''' Copies setting.
    ''' </summary>
    Private copias As Integer = 1
    ''' <summary>
    ''' Page number shown in the header; raised at each page break and set back to 1 when a run
    ''' ends.
    ''' </summary>
    Private nroPagina As Integer = 1
    ''' <summary>
    ''' Filled by CargarGrilla and bound to the grid; the same table is reused on every reload.
    ''' </summary>
    Private dbAdapter As New OleDbDataAdapter
    Private dbDataTable As New DataTable
    Private RubrosdbAdapter As New OleDbDataAdapter("Select * from Rubros order by rubro", dbConnection)
    Private RubrosdbDataset As New DataSet
    Private RubrosdbDatatable As New DataTable

    Private MarcasdbAdapter As New OleDbDataAdapter("Select * from Marcas order by Marca", dbConnection)
    Private MarcasdbDataset As New DataSet
    Private MarcasdbDatatable As New DataTable

    Private EnvasesdbAdapter As New OleDbDataAdapter("Select * from Envases order by Envase", dbConnection)
    Private EnvasesdbDataset As New DataSet
    Private EnvasesdbDatatable As New DataTable

    ''' <summary>
    ''' Distinct descriptions, so a name repeated across brands or packs appears once in the
    ''' Descripcion combo.
    ''' </summary>
    Private DescripciondbAdapter As New OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", dbConnection)
    Private DescripciondbDataset As New DataSet
    Private DescripciondbDatatable As New DataTable

    Private linea_actual As Integer
    Private linea_producto As Integer
    Private pagina As Integer
    ''' <summary>
    ''' Amount and quantity summed over all pages of one print run. ImprimeArticulos adds to them
    ''' per row and zeroes them after the last row; the print and preview buttons zero them before
    ''' starting.
    ''' </summary>
    Dim Preciototal, Cantidad As Decimal

    Dim Total As Decimal

    ''' <summary>
    ''' Start and end of the period, each the date of Fecha1 or Fecha2 combined with the time of
    ''' Hora1 or Hora2, built by CargarGrilla.
    ''' </summary>
    Dim Dia1 As Date
    Dim Dia2 As Date
    ''' <summary>
    ''' Amount of the rows on the current printed page only; zeroed at each page break.
    ''' </summary>
    Dim SubTotal As Decimal
    ''' <summary>
    ''' Each lookup combo is bound and then given empty text, so nothing shows selected and Filtros
    ''' treats the combo as no filter. Cargaropciones runs before Limpiar because it binds ComboDoc,
    ''' which Limpiar then blanks; CargarGrilla runs last so the grid opens with today's sales.
    ''' </summary>
    Private Sub VentasAgrupadas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' FillSchema writes the schema into the data set, while the rows go into the separate
        ' DataTable the combo is bound to; the same pattern repeats for each lookup below.
        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        Rubro.DataSource = RubrosdbDatatable
        Rubro.DisplayMember = "Rubro"
        ' Suggest-append against the bound items lets the user type part of a name and accept the
        ' match.
        Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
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

        ' Cajas is bound to this table object, and Cargaropciones clears and refills the same
        ' object right after, so the combo follows the refreshed rows.
        ConfiguracionCajadbDataTable.Clear()
        ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Cajas.Text = ""

        TPagosdbAdapter.FillSchema(TPagosdbDataset, SchemaType.Source, "TiposDePagos")
        TPagosdbAdapter.Fill(TPagosdbDatatable)
        TipoPago.DataSource = TPagosdbDatatable
        TipoPago.DisplayMember = "TiposDePago"
        TipoPago.AutoCompleteSource = AutoCompleteSource.ListItems
        TipoPago.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        TipoPago.Text = ""

        Cargaropciones()

        Limpiar()
        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Copies this till's printer settings into InicioCarga, then fills ComboDoc with the document
    ''' types that fit the printer type. A DBNull setting falls back to 0, or to "Ticket" for the
    ''' document name. When no row has the current NroCaja, the InicioCarga values stay as they
    ''' were, and errors are only reported by message.
    ''' </summary>
    Sub Cargaropciones()
        Try
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

            ' An empty table leaves every setting unchanged; the key is set only when there are
            ' rows to search.
            If ConfiguracionCajadbDataTable.Rows.Count = 0 Then
            Else
                ' Rows.Find needs a primary key, so NroCaja becomes the key before the lookup by
                ' InicioCarga.NroCaja.
                Dim columns(1) As DataColumn
                columns(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = columns

                ConfiguracionCajadbDataRow = ConfiguracionCajadbDataTable.Rows.Find(InicioCarga.NroCaja)
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    InicioCarga.Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow("Impresora")) = True, 0, ConfiguracionCajadbDataRow("Impresora"))
                    InicioCarga.Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow("Modelo")) = True, 0, ConfiguracionCajadbDataRow("Modelo"))
                    InicioCarga.Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow("Puerto")) = True, 0, ConfiguracionCajadbDataRow("Puerto"))
                    InicioCarga.Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow("Velocidad")) = True, 0, ConfiguracionCajadbDataRow("Velocidad"))
                    InicioCarga.ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeTicket")) = True, 0, ConfiguracionCajadbDataRow("ImprimeTicket"))
                    InicioCarga.ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeListado")) = True, 0, ConfiguracionCajadbDataRow("ImprimeListado"))
                    InicioCarga.TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("TipoDocImpreso")) = True, 0, ConfiguracionCajadbDataRow("TipoDocImpreso"))
                    InicioCarga.NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("NomDocImpreso")) = True, "Ticket", ConfiguracionCajadbDataRow("NomDocImpreso"))
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try
        Try
            ' Impresora decides where ComboDoc's items come from: 1 and 3 to 6 use the Documentos
            ' table, 2 uses the values of the FiscalPrinterLib.DocumentosFiscales enum, and any
            ' other value leaves ComboDoc as it was.
            Select Case InicioCarga.Impresora
                Case 1

                    Try

                        Me.DocumentosCajadbDataSet2.Clear()
                        Me.DocumentosCajadbAdapter2.Fill(Me.DocumentosCajadbDataSet2)

                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        ComboDoc.Text = ""

                        InicioCarga.TipoDocImpreso = ComboDoc.SelectedValue
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                Case 2

                    ' Binding to an enum's values makes SelectedValue the enum member itself,
                    ' which is why printer type 2 reads SelectedValue further down while the other
                    ' types use the position in the list.
                    ComboDoc.DataSource = System.Enum.GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    ComboDoc.Text = ""

                Case 3, 4, 5, 6

                    Try
                        Me.DocumentosCajadbDataSet2.Clear()
                        Me.DocumentosCajadbAdapter2.Fill(Me.DocumentosCajadbDataSet2)

                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString

                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

            End Select
            Try
                ' TipoDocImpreso is rebuilt from ComboDoc: type 2 takes the enum value, types 1, 3
                ' and 4 take the list position, and 0, 5, 6 or any other type keep 0. Example:
                ' printer type 3 with the second document selected gives 1. CargarGrilla repeats
                ' this mapping before each query.
                InicioCarga.TipoDocImpreso = 0
                Select Case InicioCarga.Impresora
                    Case 0
                        InicioCarga.TipoDocImpreso = 0
                    Case 2
                        InicioCarga.TipoDocImpreso = ComboDoc.SelectedValue
                    Case 1, 3, 4
                        InicioCarga.TipoDocImpreso = ComboDoc.SelectedIndex
                End Select

            Catch
                MsgBox(Err.Description)
            End Try
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the five grid columns before CargarGrilla binds the data. Each DataPropertyName
    ''' matches an alias of the grouped query (Descripcion2, Codigo, Cantidad, Precio, Stock), and
    ''' the column Names are what ImprimeArticulos reads the cells by, so renaming either side
    ''' breaks the binding or the printout.
    ''' </summary>
    Sub ConfigGrid()
        DataGridVentas.Columns.Clear()
        DataGridVentas.AutoGenerateColumns = True
        DataGridVentas.AutoResizeColumns()
        DataGridVentas.AutoResizeRows()
        DataGridVentas.ScrollBars = ScrollBars.Both
        DataGridVentas.Font = New Font("Microsof Sans Serif", 12)
        DataGridVentas.Font = New Font(DataGridVentas.DefaultCellStyle.Font.Size, 12)
        DataGridVentas.Font = New Font(DataGridVentas.DefaultCellStyle.Font, FontStyle.Bold)

        DataGridVentas.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Created as "Decripcion" and renamed "Descripcion" at once; printing looks the column up
        ' by the second name.
        DataGridVentas.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
        DataGridVentas.Columns(0).Name = "Descripcion"
        DataGridVentas.Columns(0).DataPropertyName = "Descripcion2"
        DataGridVentas.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridVentas.Columns(0).Visible = True
        DataGridVentas.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
        DataGridVentas.Columns(0).Width = 450
        DataGridVentas.Columns(0).ReadOnly = False


        DataGridVentas.Columns.Add("Codigo", "Código")
        DataGridVentas.Columns("Codigo").Name = "Codigo"
        DataGridVentas.Columns("Codigo").DataPropertyName = "Codigo"
        DataGridVentas.Columns("Codigo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridVentas.Columns("Codigo").Visible = True
        DataGridVentas.Columns("Codigo").Width = 150
        DataGridVentas.Columns("Codigo").ReadOnly = False

        DataGridVentas.Columns.Add("Cantidad", "Cantidad Ventas")
        DataGridVentas.Columns("Cantidad").Name = "Cantidad"
        DataGridVentas.Columns("Cantidad").DataPropertyName = "Cantidad"
        ' Three decimals on screen, e.g. 2.5 units show as 2.500; the printed report shows at most
        ' one decimal.
        DataGridVentas.Columns("Cantidad").DefaultCellStyle.Format = "0.000"
        DataGridVentas.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridVentas.Columns("Cantidad").Visible = True
        DataGridVentas.Columns("Cantidad").ReadOnly = False
        DataGridVentas.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' Header and format follow the configured currency: the format is "C" plus InicioCarga.D,
        ' so with D = 2 the amount shows in the current culture's currency form with two decimals.
        DataGridVentas.Columns.Add("Precio", "Venta " & InicioCarga.Divisa())
        DataGridVentas.Columns("Precio").Name = "Precio"
        DataGridVentas.Columns("Precio").DataPropertyName = "Precio"
        DataGridVentas.Columns("Precio").DefaultCellStyle.Format = "C" & InicioCarga.D
        DataGridVentas.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridVentas.Columns("Precio").Visible = True
        DataGridVentas.Columns("Precio").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ' The amount column is the only read-only one; edits in the other columns reach
        ' dbDataTable and the printout, since ImprimeArticulos reads the cells.
        DataGridVentas.Columns("Precio").ReadOnly = True



        DataGridVentas.Columns.Add("Stock", "Stock")
        DataGridVentas.Columns("Stock").Name = "Stock"
        DataGridVentas.Columns("Stock").DataPropertyName = "Stock"
        DataGridVentas.Columns("Stock").DefaultCellStyle.Format = "0.000"
        DataGridVentas.Columns("Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridVentas.Columns("Stock").Visible = True
        DataGridVentas.Columns("Stock").ReadOnly = False
        DataGridVentas.Columns("Stock").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridVentas.Sort(DataGridVentas.Columns("Cantidad"), System.ComponentModel.ListSortDirection.Descending)


    End Sub

    ''' <summary>
    ''' Opens the item selector in customer mode (Sel = 4). The code is copied only if the selector
    ''' closed with Salida set, and Sel is restored to 0 afterwards.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        InicioCarga.Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida Then
            Clientes.Text = InicioCarga.NroItem
        End If
        InicioCarga.Sel = 0
    End Sub

    ''' <summary>
    ''' Resets every filter to today and reloads, so the grid and the bottom bars match the cleared
    ''' filters.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Limpiar()
        CargarGrilla()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()

    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
    Private Sub JrBtnNet14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Each PrintPage event draws one page; the PrintDocument raises it again as long as
    ''' ImprimeArticulos leaves e.HasMorePages True.
    ''' </summary>
    Private Sub ImprimirArticulos_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirArticulos.PrintPage
        ImprimeArticulos(e)
    End Sub
    ''' <summary>
    ''' Returns the shop data through the ByRef arguments from the first ConfigComercio row (ordered
    ''' by RazonSocial), then looks up the shop's IVA condition code in IVAVendedor to fill
    ''' Descripcion and CodImp. DataTable.Select returns an array even with no rows, so an empty
    ''' table makes the read of row 0 throw; the catch shows both messages and the arguments keep
    ''' what the caller passed. ImprimeArticulos calls this on every page.
    ''' </summary>
    Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim ConfiguracionComercio As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim ConfiguracionRows() As DataRow
        Dim ConfiguracionDatatable As New DataTable
        Dim CondivaVendedordbAdapter As OleDbDataAdapter
        Dim CondivaVendedorRow As DataRow
        Try
            ConfiguracionDatatable.Clear()
            ConfiguracionComercio.Fill(ConfiguracionDatatable)
            ConfiguracionRows = ConfiguracionDatatable.Select()
            If Not ConfiguracionRows Is Nothing Then
                Razonsocial = ConfiguracionRows(0)("RazonSocial")
                Direccion = ConfiguracionRows(0)("Direccion")
                Localidad = ConfiguracionRows(0)("Localidad")
                Provincia = ConfiguracionRows(0)("Provincia")
                CodPostal = ConfiguracionRows(0)("CodPostal")
                Telefono = ConfiguracionRows(0)("Telefono")
                CondIVA = ConfiguracionRows(0)("CondIVA")
                NroDeCUIT = ConfiguracionRows(0)("NroDeCUIT")
                NroIngresosBrutos = ConfiguracionRows(0)("NroIngresosBrutos")
                Email = ConfiguracionRows(0)("Email")
                Sucursal = ConfiguracionRows(0)("Sucursal")
                ' Only this field goes through ToString, so a DBNull here becomes an empty string,
                ' while a DBNull in one of the fields above raises a conversion error that ends in
                ' the catch.
                DigitosInicioCodLocal = ConfiguracionRows(0)("DigitosInicioCodLocal").ToString
                CondivaVendedordbAdapter = New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)
                Dim CondivaVendedordbDatatable As New DataTable
                CondivaVendedordbDatatable.Clear()
                CondivaVendedordbAdapter.Fill(CondivaVendedordbDatatable)
                ' Create an array for DataColumn objects.
                Dim columns(1) As DataColumn
                columns(0) = CondivaVendedordbDatatable.Columns("Codigo")
                ' Set the PrimaryKey property to the
                ' array that contains the DataColumn.
                CondivaVendedordbDatatable.PrimaryKey = columns
                ' A code with no IVAVendedor row leaves Descripcion and CodImp as the caller
                ' passed them.
                CondivaVendedorRow = CondivaVendedordbDatatable.Rows.Find(CondIVA)
                If Not IsNothing(CondivaVendedorRow) Then
                    With CondivaVendedorRow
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
    ''' Draws one page of the grouped sales report per PrintPage call. The position in the grid,
    ''' the page number, the copy count and the running totals live in form fields, so each call
    ''' continues where the previous one stopped.
    ''' </summary>
    Sub ImprimeArticulos(ByVal e As Printing.PrintPageEventArgs)
        Dim AnchoLinea As Integer
        Dim FuenteDescripcion As Integer
        Dim LimiteBoder As Integer
        Dim BrushTicket As SolidBrush
        Dim FuenteBase As New Font("arial", 10, FontStyle.Regular)
        Dim Ticket0001, Ticket0002, Ticket0003, Ticket0004, Ticket0005 As Font
        Dim LeftMargin As Single
        Dim PVenta As Integer
        Dim Ppag As Integer
        Dim Vertical As Single
        Dim VerticalLineas As Single
        Dim CantLinPie As Integer
        Dim FuenteLineas As Integer
        Dim NombreCliente As String
        Dim TopMargin As Integer
        Dim Grilla As Integer
        Dim Niveles As Integer
        Dim Continuar As Boolean
        Dim TamañoFuente As Integer
        Dim Izquierda As Integer
        Dim MargenSuperior As Single
        Dim AnchoTituloString As Single
        Dim CodImp, DescripcionIVACliente, condIva, Localidad As String
        Dim FacturaLetra As Boolean
        Dim Email, CodPostal, NroInicCod, IngBrutos, Cuit As String
        Dim CuitCliente, DomicilioCliente, Provincia As String
        Dim LogoImagen As Image
        Dim CodLetraComp, Localidad2 As String
        Dim Marco As Boolean
        Dim CondIVACliente, ApeNomComprador, DireccionLocal, LetraComp, Orden, Telefono, Comercio, SaldoCliente, Sucursal, TipoOperacion, Titulo, CodAutVenta, DiasSaldo As String
        Dim h, w As Integer
        Dim jm As Imaging.ColorMatrix
        Dim Matriz As Single()()
        Dim ia As Imaging.ImageAttributes
        Dim k As Integer
        Dim BrushLogo As Brush
        Dim CantidadSB As Decimal
        Dim Fila As Long

        MargenSuperior = e.MarginBounds.Top
        LeftMargin = e.MarginBounds.Left
        NombreCliente = ""
        Grilla = 0
        PVenta = 1
        Niveles = 0
        ' TamañoFuente only matters for the half-sheet choice below, where a larger font lowers
        ' the row count that still counts as short.
        TamañoFuente = My.Settings.TamañoFuente.SizeInPoints
        CantLinPie = 15
        'MAPEO LA VARIBLE GRILLA CON EL VALOR DE LINEAS DE LA GRILLA
        Grilla = DataGridVentas.RowCount()
        ' Landscape allows 18 rows per page; a half sheet with a short grid prints on half the
        ' page height (PVenta = 2) with 9 rows; every other case allows 30 rows. Example:
        ' TamañoFuente 10 with 8 grid rows on a half sheet gives 8 <= 10, so PVenta 2, Niveles 9
        ' and CantLinPie 15.
        If My.Settings.Apaisada Then
            Niveles = 18
            CantLinPie = 50
        Else
            If My.Settings.MediaHoja Then
                If Grilla <= (20 - TamañoFuente) Then
                    PVenta = 2
                    Niveles = 9
                    CantLinPie = 15
                Else
                    Niveles = 30
                    CantLinPie = 50
                End If
            Else
                Niveles = 30
                CantLinPie = 50
            End If
        End If
        TopMargin = e.MarginBounds.Top 'Top de Página
        Ppag = 0
        Continuar = False
        'LIMITE DE IMPRESION
        LimiteBoder = e.PageSettings.Bounds.Width - 15
        ' AnchoLinea is the bottom limit the footer hangs from: page height divided by PVenta,
        ' minus CantLinPie. Example: a page 850 units high with PVenta 1 and CantLinPie 50 gives
        ' 800, so the footer bars sit at 730, 750 and 770 and a page break comes once the line
        ' position reaches 710.
        AnchoLinea = e.PageSettings.Bounds.Height / PVenta - CantLinPie
        BrushTicket = New SolidBrush(Color.Black)

        Ticket0001 = New Font("arial", 10, FontStyle.Regular)
        Ticket0002 = New Font("arial", 7, FontStyle.Regular)
        Ticket0003 = New Font("arial", 9, FontStyle.Bold)
        Ticket0004 = New Font("arial", 10, FontStyle.Regular)
        Ticket0005 = New Font("arial", 20, FontStyle.Bold)

        ' LETRAS
        Vertical = Ticket0001.GetHeight(e.Graphics)
        VerticalLineas = Ticket0003.GetHeight(e.Graphics)

        MC = My.Settings.MC 'LEO EL VALOR DE MC
        ' FuenteDescripcion is 10 / 2 = 5 for the 10-point font. With MC = 4, the Código, Stock,
        ' Venta and Cantidad columns shift right by 20, and the description gets 34 characters.
        FuenteDescripcion = Ticket0001.SizeInPoints / 2
        FuenteLineas = MC * FuenteDescripcion

        ' Page centre, used to place the logo and the text logo.
        Izquierda = LimiteBoder / 2

        Try
            ' Ppag has just been set to 0, so this block runs on every call. The logo, title, shop
            ' data, customer data and column headings repeat on every page, not only the first.
            If Ppag = 0 Then
                LogoImagen = Nothing
                ' The image logo needs both the setting and the file in the program folder. When
                ' SeleccionLogo is on but the file is missing, the Else branch runs yet draws
                ' nothing, because its own check requires SeleccionLogo to be False.
                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/" & "ImagenLogo.tmp") Then
                    LogoImagen = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/" & "ImagenLogo.tmp")
                    If Not IsNothing(LogoImagen) Then

                        ' Centred: 300 wide starting at Izquierda - 150, at y 50 and 100 high.
                        e.Graphics.DrawImage(LogoImagen, Izquierda - 150, 50, 300, 100)
                        If My.Settings.MarcadeAgua Then
                            ia = New Imaging.ImageAttributes()

                            ' Red, green and blue pass unchanged, alpha is multiplied by 0.5 and
                            ' 0.5 is added to each colour channel, so this second copy prints half
                            ' transparent and pale behind the rows.
                            Matriz = New Single()() {New Single() {1, 0, 0, 0, 0}, New Single() {0, 1, 0, 0, 0}, New Single() {0, 0, 1, 0, 0}, New Single() {0, 0, 0, 0.5F, 0}, New Single() {0.5F, 0.5F, 0.5F, 0, 0}}
                            jm = New Imaging.ColorMatrix(Matriz)
                            ia.SetColorMatrix(jm, Imaging.ColorMatrixFlag.[Default], Imaging.ColorAdjustType.[Default])
                            w = LogoImagen.Width
                            h = LogoImagen.Height
                            ' Example: a page 850 units high gives k = 142 (850 / 6 rounded), so
                            ' the watermark starts at y 292 and, with AnchoLinea 800, is 800 - 142
                            ' - 250 = 408 high.
                            k = e.PageBounds.Height / 6
                            ' Draw image to screen.
                            e.Graphics.DrawImage(LogoImagen, New Rectangle(40, k + 150, (LimiteBoder - 75), (AnchoLinea - k - 250)), 0, 0, w, h, GraphicsUnit.Pixel, ia)
                        End If
                    End If
                Else
                    If My.Settings.SeleccionLogo = False Then
                        If My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo) Then
                            BrushLogo = New SolidBrush(My.Settings.ColorLogoFore)
                            ' x is the centre minus half the character count times the font size
                            ' in points, a rough width estimate; a 10-character logo in 20-point
                            ' text starts 100 units left of centre.
                            e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, BrushLogo, Izquierda - (My.Settings.Logo.Length / 2) * (My.Settings.FuenteLogo).SizeInPoints, 80)
                        Else
                            e.Graphics.DrawString(NOMBREPrograma, FuenteBase, BrushTicket, Izquierda - (NOMBREPrograma.Length / 2) * (FuenteBase).SizeInPoints, 100)
                            TopMargin = TopMargin + Vertical
                        End If
                    End If
                End If
                Titulo = ("Ventas Agrupadas por Artículo")
                ' Width estimate from the character count: 29 characters × 20 points × 3/8 =
                ' 217.5, so the title starts 217.5 units left of the page centre, at y 250.
                AnchoTituloString = Titulo.Length * Ticket0005.SizeInPoints * 3 / 8
                e.Graphics.DrawString(Titulo, Ticket0005, Brushes.Black, (LimiteBoder / 2) - AnchoTituloString, 250) '1 PARA ARRIBA ABAJO 2 IZQUIERDA DERECHA

                ' Cleared before the lookup, so a failure there prints the labels with empty
                ' values.
                Comercio = ""
                DireccionLocal = ""
                Localidad = ""
                Provincia = ""
                CodPostal = ""
                Telefono = ""
                condIva = ""
                Cuit = ""
                IngBrutos = ""
                Email = ""
                Sucursal = ""
                NroInicCod = ""
                Localidad2 = ""
                CodImp = ""

                'LEO DATOS DEL COMERCIO
                BuscarConfiguracionComercio(Comercio, DireccionLocal, Localidad, Provincia, CodPostal, Telefono, condIva, Cuit, IngBrutos, Email, Sucursal, NroInicCod, Localidad2, CodImp)

                ' Right header column: x = LimiteBoder - 270, lines from y 40 spaced by
                ' VerticalLineas, ending with the page and copy numbers kept in the form fields.
                TopMargin = 40
                Izquierda = LimiteBoder - 270
                e.Graphics.DrawString("Ventas Agrupadas N°:" & My.Settings.NCF & "-" & InicioCarga.NroVenta.ToString, FuenteBase, BrushTicket, Izquierda, TopMargin)
                TopMargin = TopMargin + VerticalLineas
                e.Graphics.DrawString("Caja Nº " & InicioCarga.NroCaja.ToString & " Nro. Empleado: " & InicioCarga.NroCodVendedor.ToString, Ticket0004, BrushTicket, Izquierda, TopMargin)
                TopMargin = TopMargin + VerticalLineas
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), Ticket0004, BrushTicket, Izquierda, TopMargin)
                TopMargin = TopMargin + VerticalLineas
                e.Graphics.DrawString("Nro CUIT:" & Cuit, Ticket0003, Brushes.Black, Izquierda, TopMargin)
                TopMargin = TopMargin + VerticalLineas
                e.Graphics.DrawString("Ing. Brutos:" & IngBrutos, Ticket0003, Brushes.Black, Izquierda, TopMargin)
                TopMargin = TopMargin + VerticalLineas

                e.Graphics.DrawString("Cond. IVA:" & condIva & " " & Localidad2, Ticket0003, Brushes.Black, Izquierda, TopMargin)
                TopMargin = TopMargin + VerticalLineas
                e.Graphics.DrawString("Página Nro:" & CStr(nroPagina) & " Copia Nro: " & CStr(copias), Ticket0003, Brushes.Black, Izquierda, TopMargin)

                TopMargin = 40
                TopMargin = 60
                ' Left header column for the shop data, from y 60 at x 35, inside the top box.
                e.Graphics.DrawString(Comercio, Ticket0003, Brushes.Black, 35, TopMargin) '1 PARA ARRIBA ABAJO 2 IZQUIERDA DERECHA
                TopMargin = TopMargin + VerticalLineas
                e.Graphics.DrawString(DireccionLocal, Ticket0003, Brushes.Black, 35, TopMargin)
                TopMargin = TopMargin + VerticalLineas
                e.Graphics.DrawString("(" & CodPostal & ") " & Localidad & " " & Provincia, Ticket0003, Brushes.Black, 35, TopMargin)
                TopMargin = TopMargin + VerticalLineas
                e.Graphics.DrawString("Tél: " & Telefono, Ticket0003, Brushes.Black, 35, TopMargin)
                TopMargin = TopMargin + VerticalLineas
                e.Graphics.DrawString("Email: " & Email, Ticket0003, Brushes.Black, 35, TopMargin)

                ' With My.Settings.MatrizPuntosInforme off, frames and light-blue bars are drawn:
                ' top box 20 to 170, customer band 170 to 230, title band 230 to 290,
                ' column-heading bar 290 to 310, and three footer bars ending at AnchoLinea - 10.
                If Not My.Settings.MatrizPuntosInforme Then

                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, 20, LimiteBoder - 40, 150)
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, 170, LimiteBoder - 40, 60)
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, 230, LimiteBoder - 40, 60)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, LimiteBoder - 40, 20)
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, 290, LimiteBoder - 40, 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, AnchoLinea - 70, LimiteBoder - 40, 20)
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, AnchoLinea - 70, LimiteBoder - 40, 20)
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, AnchoLinea - 50, LimiteBoder - 40, 20)
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, AnchoLinea - 30, LimiteBoder - 40, 20)
                End If

                'LEO DATOS DEL PROVEEDOR
                DomicilioCliente = ""
                CondIVACliente = ""
                CuitCliente = ""
                LetraComp = ""
                CodLetraComp = ""
                SaldoCliente = ""
                DiasSaldo = ""
                ApeNomComprador = ""
                TipoOperacion = ""
                CodAutVenta = ""
                FacturaLetra = False
                Marco = False
                Orden = ""
                DescripcionIVACliente = ""

                ' The customer block is printed only for a code above 0. Otherwise the band from
                ' 175 to 230 stays empty.
                If Val(Clientes.Text) > 0 Then
                    ' BuscarCliente writes into Localidad and Provincia, the same variables the
                    ' shop block used; the shop lines are already drawn, so only the customer line
                    ' shows the new values. A code missing from Clientes leaves the name empty and
                    ' those two variables with the shop's values.
                    BuscarCliente(CInt(Val(Clientes.Text)), NombreCliente, DomicilioCliente, Localidad, Provincia, CuitCliente, DescripcionIVACliente)
                    TopMargin = 175
                    e.Graphics.DrawString("Cliente: " & Clientes.Text & " " & NombreCliente, Ticket0004, BrushTicket, 35, TopMargin)
                    TopMargin = TopMargin + VerticalLineas
                    e.Graphics.DrawString(My.Settings.IT & ": " & CuitCliente & "  Cond. " & My.Settings.IVA & ": " & DescripcionIVACliente, Ticket0004, BrushTicket, 35, TopMargin) 'SE DEBE MOSTRAR CUIT
                    TopMargin = TopMargin + VerticalLineas
                    e.Graphics.DrawString("Domicilio: " & DomicilioCliente & "  Localidad: " & Localidad & " Provincia: " & Provincia, Ticket0004, BrushTicket, 35, TopMargin)
                    TopMargin = TopMargin + VerticalLineas

                    TopMargin = TopMargin + VerticalLineas
                    TopMargin = TopMargin + VerticalLineas
                End If
                ' Cleared here and set again by the row loop below, which decides whether another
                ' page follows.
                e.HasMorePages = False
                TopMargin = 175 + 5 * VerticalLineas
                e.Graphics.DrawString("gestioncomercial.example", Ticket0002, BrushTicket, LimiteBoder - 150, AnchoLinea - 10)
                TopMargin = 295
                ' Headings sit at the same x positions as the row cells: 35, then 360, 500, 560
                ' and 700, each plus FuenteLineas. With MC = 4 the last four become 380, 520, 580
                ' and 720.
                e.Graphics.DrawString("Descripción", FuenteBase, Brushes.Black, 35, TopMargin)
                e.Graphics.DrawString("Código", FuenteBase, Brushes.Black, 360 + FuenteLineas, TopMargin)
                e.Graphics.DrawString("Stock", FuenteBase, Brushes.Black, 500 + FuenteLineas, TopMargin)
                e.Graphics.DrawString("Venta " & InicioCarga.Divisa, FuenteBase, Brushes.Black, 560 + FuenteLineas, TopMargin)
                e.Graphics.DrawString("Cantidad", FuenteBase, Brushes.Black, 700 + FuenteLineas, TopMargin)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            ' CantidadSB is the quantity for this page only; as a local it restarts at 0 on every
            ' call, while the Cantidad field keeps the whole run's total.
            CantidadSB = 0
            ' First row just below the heading bar that ends at 310.
            TopMargin = 315
            ' The loop starts at linea, the first row not yet printed. Fila is pinned to linea
            ' each pass, and since linea grows by one per row the two match. With an empty grid
            ' the body never runs and the page carries only the header.
            For Fila = linea To Grilla - 1
                Fila = linea
                If Not My.Settings.MatrizPuntosInforme Then
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, TopMargin, LimiteBoder - 40, Math.Round(CDec(Vertical), 0))
                End If

                ' Description cut to 30 + MC characters and code to 20 so they stay in their
                ' column; Stock and Cantidad print with at most one decimal, e.g. 3.46 prints as
                ' 3.5.
                e.Graphics.DrawString(Mid(DataGridVentas.Rows(Fila).Cells("Descripcion").Value.ToString, 1, 30 + MC), Ticket0004, Brushes.Black, 35, TopMargin)
                e.Graphics.DrawString(Mid(DataGridVentas.Rows(Fila).Cells("codigo").Value.ToString, 1, 20), Ticket0004, Brushes.Black, 360 + FuenteLineas, TopMargin)

                e.Graphics.DrawString(Format(DataGridVentas.Rows(Fila).Cells("Stock").Value, "0.#"), Ticket0004, Brushes.Black, 500 + FuenteLineas, TopMargin)
                e.Graphics.DrawString(Format(DataGridVentas.Rows(Fila).Cells("Precio").Value, "C" & InicioCarga.D), Ticket0004, Brushes.Black, 560 + FuenteLineas, TopMargin)
                e.Graphics.DrawString(Format(DataGridVentas.Rows(Fila).Cells("Cantidad").Value, "0.#"), Ticket0004, Brushes.Black, 700 + FuenteLineas, TopMargin)
                ' Each printed row adds its amount and quantity to the run totals (Preciototal,
                ' Cantidad) and to the page totals (SubTotal, CantidadSB); a DBNull cell makes the
                ' addition fail and ends in the catch below.
                Preciototal = Preciototal + DataGridVentas.Rows(Fila).Cells("Precio").Value
                Cantidad = Cantidad + DataGridVentas.Rows(Fila).Cells("Cantidad").Value
                CantidadSB = CantidadSB + DataGridVentas.Rows(Fila).Cells("Cantidad").Value
                SubTotal = SubTotal + DataGridVentas.Rows(Fila).Cells("Precio").Value
                Ppag = Ppag + 1
                TopMargin = TopMargin + Vertical
                linea = linea + 1
                Continuar = False
                'CARGAR DATOS DE PIE DE COMPROBANTE

                If (TopMargin >= (AnchoLinea - 90) Or Ppag >= Niveles) And linea < Grilla Then

                    Ppag = 0
                    ' nroPagina is raised before the footer, so the continuation line names the
                    ' page that follows: finishing page 1 prints "Sigue en Pagina 2", and the next
                    ' header shows 2.
                    nroPagina = nroPagina + 1
                    ' The footer shows page figures (SubTotal, SubTotal Cantidad) beside run
                    ' figures (Total, Cantidad) for all rows printed so far.
                    e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & InicioCarga.D), FuenteBase, Brushes.Black, LimiteBoder - 200, AnchoLinea - 70) '2 IZQUIERDA DERECHA 1 PARA ARRIBA ABAJO 
                    e.Graphics.DrawString("Total: " & Format(Preciototal, "C" & InicioCarga.D), FuenteBase, Brushes.Black, LimiteBoder - 200, AnchoLinea - 47) '2 IZQUIERDA DERECHA 1 PARA ARRIBA ABAJO 
                    e.Graphics.DrawString("Cantidad: " & Format(Cantidad, "0.#"), FuenteBase, Brushes.Black, LimiteBoder - 400, AnchoLinea - 47) '2 IZQUIERDA DERECHA 1 PARA ARRIBA ABAJO 
                    e.Graphics.DrawString("SubTotal Cantidad: " & Format(CantidadSB, "0.#"), FuenteBase, Brushes.Black, LimiteBoder - 400, AnchoLinea - 70) '2 IZQUIERDA DERECHA 1 PARA ARRIBA ABAJO 

                    e.Graphics.DrawString("Sigue en Pagina " & CStr(nroPagina) & "...", FuenteBase, BrushTicket, LimiteBoder - 200, AnchoLinea - 27)
                    SubTotal = 0
                    TopMargin = 0
                    e.HasMorePages = True
                    Exit For
                Else
                    If linea >= Grilla Then 'SI ES DEL ULTIMO CORTE SIN NADA DE SOBRE

                        ' Last row: the footer shows the final run totals, then linea, the page
                        ' number and the running totals go back to their start values so the next
                        ' print or preview starts from row 0.
                        e.HasMorePages = False
                        linea = 0
                        e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & InicioCarga.D), FuenteBase, Brushes.Black, LimiteBoder - 200, AnchoLinea - 70) '2 IZQUIERDA DERECHA 1 PARA ARRIBA ABAJO 
                        e.Graphics.DrawString("Total: " & Format(Preciototal, "C" & InicioCarga.D), FuenteBase, Brushes.Black, LimiteBoder - 200, AnchoLinea - 47) '2 IZQUIERDA DERECHA 1 PARA ARRIBA ABAJO 
                        e.Graphics.DrawString("Cantidad: " & Format(Cantidad, "0.#"), FuenteBase, Brushes.Black, LimiteBoder - 400, AnchoLinea - 47) '2 IZQUIERDA DERECHA 1 PARA ARRIBA ABAJO 
                        e.Graphics.DrawString("SubTotal Cantidad: " & Format(CantidadSB, "0.#"), FuenteBase, Brushes.Black, LimiteBoder - 400, AnchoLinea - 70) '2 IZQUIERDA DERECHA 1 PARA ARRIBA ABAJO 

                        Preciototal = 0
                        nroPagina = 1
                        SubTotal = 0
                        Cantidad = 0
                        Exit For
                    End If
                End If
            Next

            ' When linea has reached Grilla and copias is below the printer's Copies, printing
            ' restarts at row 0 on page 1 with copias raised for the header; when linea has
            ' reached Grilla with no copies left, copias returns to 1.
            If linea >= Grilla And copias < ImprimirArticulos.PrinterSettings.Copies Then

                copias = copias + 1
                nroPagina = 1
                linea = 0
                Total = 0
                SubTotal = 0
                e.HasMorePages = True
            Else


                If linea >= Grilla Then

                    e.HasMorePages = False
                    nroPagina = 1
                    linea = 0
                    Total = 0
                    SubTotal = 0
                    copias = 1
                End If
            End If
        Catch ex As Exception
            ' A drawing or conversion error resets the row position, page, copy and page subtotal
            ' so the next print starts from the first row; Preciototal and Cantidad are left for
            ' the print buttons to zero.
            linea = 0
            nroPagina = 1
            copias = 1
            SubTotal = 0
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Finds the customer by Codigo. Results come back through the ByRef arguments, with the
    ''' description of the customer's IVA condition from IVAComprador.
    ''' </summary>
    Sub BuscarCliente(ByVal Codigo As Integer, ByRef Nombre As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef NroCUIT As String, ByRef Descripcion As String)
        ' The single ? takes Codigo as a SmallInt. The left join keeps a customer whose
        ' CondicionIVA has no IVAComprador row, and the DBNull description then becomes an empty
        ' string through ToString.
        Dim ClientesdbAdapter As New OleDbDataAdapter("Select Clientes.*, IVAComprador.Descripcion from Clientes left join IVAComprador on Clientes.CondicionIVA = IVAComprador.Codigo where Clientes.Codigo = ?", dbConnection)
        Dim ClientesdbDatatable As New DataTable
        Try
            ClientesdbAdapter.SelectCommand.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Codigo
            ClientesdbAdapter.Fill(ClientesdbDatatable)
            ' No matching customer leaves every ByRef argument as the caller passed it.
            If ClientesdbDatatable.Rows.Count > 0 Then
                With ClientesdbDatatable.Rows(0)
                    Nombre = .Item("Nombre").ToString
                    Domicilio = .Item("Domicilio").ToString
                    Localidad = .Item("Localidad").ToString
                    Provincia = .Item("Provincia").ToString
                    NroCUIT = .Item("NroCUIT").ToString
                    Descripcion = .Item("Descripcion").ToString
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos Clientes")
        End Try
    End Sub

    ''' <summary>
    ''' Prints through the print dialog in landscape. Assigning Document makes the dialog use the
    ''' document's PrinterSettings object, so the printer name from My.Settings set next is the one
    ''' the dialog opens with. The run totals are zeroed first because ImprimeArticulos only adds to
    ''' them.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True

        PrintDialog1.Document = ImprimirArticulos
        ImprimirArticulos.DefaultPageSettings.Landscape = True
        PrintDialog1.PrinterSettings = ImprimirArticulos.PrinterSettings
        ImprimirArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
        linea_actual = 0
        pagina = 1
        Preciototal = 0
        Cantidad = 0
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If result = DialogResult.OK Then
            linea_producto = 0
            pagina = 1
            ' The dialog's choices, such as printer and copies, are copied back and landscape is
            ' set again before Print starts raising PrintPage.
            ImprimirArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirArticulos.DefaultPageSettings.Landscape = True
            ImprimirArticulos.Print()
        End If
    End Sub

    ''' <summary>
    ''' Turns the section name in Seccion into its code in CodigoSeccion, comparing names without
    ''' regard to case, so "bebidas" matches a row "Bebidas". Empty text or no match leaves
    ''' CodigoSeccion empty, and then no section filter is applied. The Secciones table is reread on
    ''' each call. On an error the message is shown and CodigoSeccion keeps whatever it held at that
    ''' moment.
    ''' </summary>
    Sub CargaCodSecciones()
        On Error GoTo L0
        Dim i As Long

        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If

        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)

        For i = 0 To SelSeccionesdbDatatable.Rows.Count - 1

            With SelSeccionesdbDatatable.Rows
                If UCase(SelSeccionesdbDatatable.Rows(i).Item("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(i).Item("Codigo").ToString
                    Exit For
                Else
                    CodigoSeccion = ""
                End If
            End With
        Next

        Exit Sub
L0:
        MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Shows the print preview with the same printer, orientation and zeroed totals as printing.
    ''' The preview raises PrintPage for every page itself, so the form-level counters must be at
    ''' their start values, which the last page of each run restores.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Try
            linea_actual = 0
            pagina = 1
            Preciototal = 0
            Cantidad = 0
            ImprimirArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirArticulos
            ImprimirArticulos.DefaultPageSettings.Landscape = True
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Seller selector (Sel = 2): the chosen number goes into Vendedores only when the selector
    ''' closed with Salida set.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        InicioCarga.Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida Then
            Vendedores.Text = InicioCarga.NroItem
        End If

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        verdetalleventas()
    End Sub

    ''' <summary>
    ''' Opens the payments viewer with the same date, time, till, seller and customer filters. The
    ''' article, payment and document filters are not passed.
    ''' </summary>
    Sub verdetalleventas()
        ' The viewer's filters are copied before the user confirms, so answering No leaves them
        ' set on the viewer form without showing it.
        InicioCarga.CambiarCursor()
        VisorPagosVentas.Fecha1.Value = Fecha1.Value
        VisorPagosVentas.Fecha2.Value = Fecha2.Value
        VisorPagosVentas.Hora1.Value = Hora1.Value
        VisorPagosVentas.Hora2.Value = Hora2.Value
        VisorPagosVentas.Cajas.Text = Cajas.Text
        VisorPagosVentas.Vendedores.Text = Vendedores.Text
        VisorPagosVentas.Clientes.Text = Clientes.Text

        InicioCarga.MOk()
        Dim result As MsgBoxResult = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If
        InicioCarga.CambiarCursor()
        ' Opens as an MDI child of Principal.
        VisorPagosVentas.MdiParent = Principal
        VisorPagosVentas.Show()
        InicioCarga.MOk()

    End Sub

    ''' <summary>
    ''' Same steps as verdetalleventas, for VisorDetallesVentas: period, till, seller and customer
    ''' are copied, the user confirms, and then the viewer opens as an MDI child of Principal.
    ''' </summary>
    Sub verdetallesProductos()
        InicioCarga.CambiarCursor()
        VisorDetallesVentas.Fecha1.Value = Fecha1.Value
        VisorDetallesVentas.Fecha2.Value = Fecha2.Value
        VisorDetallesVentas.Hora1.Value = Hora1.Value
        VisorDetallesVentas.Hora2.Value = Hora2.Value
        VisorDetallesVentas.Cajas.Text = Cajas.Text
        VisorDetallesVentas.Vendedores.Text = Vendedores.Text
        VisorDetallesVentas.Clientes.Text = Clientes.Text

        InicioCarga.MOk()
        Dim result As MsgBoxResult = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If
        InicioCarga.CambiarCursor()
        VisorDetallesVentas.MdiParent = Principal
        VisorDetallesVentas.Show()
        InicioCarga.MOk()

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        verdetallesProductos()
    End Sub

    ''' <summary>
    ''' Item selector (Sel = 1): the item's description goes into Producto only when the selector
    ''' closed with Salida set, and Sel goes back to 0 afterwards.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        InicioCarga.Sel = 1
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida Then
            Producto.Text = InicioCarga.DescripcionItem
        End If
        InicioCarga.Sel = 0
    End Sub

    ''' <summary>
    ''' Passes the grid control, not dbDataTable, to GenerarExcel.
    ''' </summary>
    Private Sub ExportarAExcel_Click(sender As Object, e As EventArgs) Handles ExportarAExcel.Click
        GenerarExcel(DataGridVentas)
    End Sub

    ''' <summary>
    ''' Clears every filter and sets the period to the whole of today.
    ''' Each tab page is shown before its controls are written, as in the other filter screens.
    ''' </summary>
    Public Sub Limpiar()
        TabControl1.TabPages(0).Show()
        Hora1.Value = Today
        ' Today plus one day minus one second is 23:59:59, so the time range runs from 00:00:00 to
        ' 23:59:59. CargarGrilla takes only the time part of Hora1 and Hora2 and the date part of
        ' Fecha1 and Fecha2.
        Hora2.Value = Today.AddDays(1).AddSeconds(-1)
        Fecha1.Value = Today
        Fecha2.Value = Today
        Venta.Text = ""

        TabControl1.TabPages(1).Show()
        Producto.Text = ""
        Rubro.Text = ""
        Marca.Text = ""
        Envase.Text = ""
        Descripcion.Text = ""
        Operador.Text = ""
        ValorStock.Text = ""
        Seccion.Text = ""
        StockMinCheck.Checked = False

        TabControl1.TabPages(2).Show()
        Clientes.Text = ""
        Vendedores.Text = ""
        Cajas.Text = ""
        TipoPago.Text = ""
        ComboDoc.Text = ""
        TabControl1.TabPages(0).Show()
    End Sub

    ''' <summary>
    ''' Adds one condition per filter that has a value, each with its parameter in the same order,
    ''' and returns the conditions. Quotes (document 5) are left out unless a document is chosen.
    ''' </summary>
    Function Filtros(ByVal cmd As OleDbCommand) As String
        ' OLE DB binds ? markers by position, so each condition and its Add sit in the same If and
        ' keep the same order; the caller must already have added the two date parameters. Each
        ' call adds to the command it gets, so every command passes through Filtros once. Val
        ' reads the leading number of the text: "25" gives 25 and "abc" gives 0.
        Dim Condicion As String = ""
        If Venta.Text <> "" Then
            Condicion &= " and Historico.NroVenta = ?"
            cmd.Parameters.Add("@NroVenta", OleDbType.Integer).Value = Val(Venta.Text)
        End If
        If Producto.Text <> "" Then
            Condicion &= " and Historico.CodBarras = ?"
            cmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Producto.Text
        End If
        ' CodigoSeccion is set by CargaCodSecciones, which CargarGrilla calls before building the
        ' query.
        If CodigoSeccion <> "" Then
            Condicion &= " and Articulos.CodSeccion = ?"
            cmd.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = Val(CodigoSeccion)
        End If
        If Rubro.Text <> "" Then
            Condicion &= " and Rubros.Rubro = ?"
            cmd.Parameters.Add("@Rubro", OleDbType.WChar, 60).Value = Rubro.Text
        End If
        If Marca.Text <> "" Then
            Condicion &= " and Marcas.Marca = ?"
            cmd.Parameters.Add("@Marca", OleDbType.WChar, 60).Value = Marca.Text
        End If
        If Envase.Text <> "" Then
            Condicion &= " and Envases.Envase = ?"
            cmd.Parameters.Add("@Envase", OleDbType.WChar, 30).Value = Envase.Text
        End If
        If Descripcion.Text <> "" Then
            Condicion &= " and Articulos.Descripcion = ?"
            cmd.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
        End If
        ' The operator goes into the text only when it is one of the six comparisons.
        If ValorStock.Text <> "" And Array.IndexOf(New String() {"=", "<>", "<", "<=", ">", ">="}, Operador.Text) >= 0 Then
            Condicion &= " and Articulos.Stock " & Operador.Text & " ?"
            cmd.Parameters.Add("@Stock", OleDbType.Double).Value = Val(ValorStock.Text)
        End If
        ' A comparison between two columns, so no parameter is added and the positional order is
        ' unaffected.
        If StockMinCheck.Checked Then Condicion &= " and Articulos.Stock <= Articulos.StockMinimo"
        If Clientes.Text <> "" Then
            Condicion &= " and Historico.CodCliente = ?"
            cmd.Parameters.Add("@CodCliente", OleDbType.SmallInt).Value = Val(Clientes.Text)
        End If
        If Vendedores.Text <> "" Then
            Condicion &= " and Historico.CodVendedor = ?"
            cmd.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = Val(Vendedores.Text)
        End If
        If Cajas.Text <> "" Then
            Condicion &= " and Historico.NroCaja = ?"
            cmd.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = Val(Cajas.Text)
        End If
        ' The chosen document is compared as text, so a TipoDocImpreso of 2 is passed as "2"; with
        ' ComboDoc empty, every type except '5' is kept.
        If ComboDoc.Text <> "" Then
            Condicion &= " and Historico.TipoFactura = ?"
            cmd.Parameters.Add("@TipoFactura", OleDbType.WChar, 20).Value = CStr(TipoDocImpreso)
        Else
            Condicion &= " and Historico.TipoFactura <> '5'"
        End If
        ' A sale is kept when one of its payments (same sale number and till) is of the type
        ' chosen.
        If TipoPago.Text <> "" Then
            Condicion &= " and Historico.NroVenta in (Select Pagos.CodVenta from Pagos where Pagos.NroCaja = Historico.NroCaja and Pagos.CodTipoPago in (Select Codigo from TiposDePagos where TiposDePago = ?))"
            cmd.Parameters.Add("@TiposDePago", OleDbType.WChar, 30).Value = TipoPago.Text
        End If
        Return Condicion
    End Function

    ''' <summary>
    ''' Groups the sold lines (Historico) of the period and filters by article: units (Cantidad),
    ''' amount (Precio) and current stock, largest quantity first. Historico keeps cancelled lines
    ''' and discounts with their sign, so the sums are net. The bars below the grid show the total
    ''' amount, the stock of the listed articles, the number of sales and the number of articles.
    ''' </summary>
    Sub CargarGrilla()
        Dim cmd As New OleDbCommand
        ' Descripcion2 is an Access expression joining rubro, marca, description, envase and
        ' contents with unit, separated by ' - '. The GROUP BY needs the same expression, so one
        ' string serves both the SELECT and the grouping.
        Dim Descripcion2 As String = "(rubros.rubro & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase & ' - ' & Articulos.cantidadxunidad & ' ' & unidades.unidad)"
        ' Inner joins: a sold line whose article, rubro, marca, envase or unidad has no matching
        ' row does not appear, neither in the list nor in the sale count.
        Dim Origen As String = " FROM (((((Historico INNER JOIN Articulos ON Historico.CodBarras = Articulos.CodBarras) INNER JOIN Rubros ON Articulos.CodRubro = Rubros.Codigo) INNER JOIN Marcas ON Articulos.CodMarca = Marcas.Codigo) " &
                "INNER JOIN Envases ON Articulos.CodEnvase = Envases.Codigo) INNER JOIN Unidades ON Articulos.CodUnidad = Unidades.Codigo) " &
                "WHERE (Historico.Fecha >= ?) and (Historico.Fecha <= ?)"
        Dim VentasDataTable As New DataTable
        Dim SumaTotal As Decimal = 0
        Dim SumaStock As Double = 0
        Try
            InicioCarga.CambiarCursor()
            ' Date from Fecha, time from Hora: Fecha1 on a given day with Hora1 at 08:30:00 gives
            ' that day at 08:30:00.
            Dia1 = New Date(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
            Dia2 = New Date(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour, Hora2.Value.Minute, Hora2.Value.Second)
            ' Runs before Filtros, which reads CodigoSeccion.
            CargaCodSecciones()
            ' The document filter takes the same value Cargaropciones gives TipoDocImpreso.
            InicioCarga.TipoDocImpreso = 0
            Select Case InicioCarga.Impresora
                Case 2
                    InicioCarga.TipoDocImpreso = CInt(ComboDoc.SelectedValue)
                Case 1, 3, 4
                    InicioCarga.TipoDocImpreso = ComboDoc.SelectedIndex
            End Select

            ' The ? markers bind by position: the two dates first, then the filters.
            cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
            ' Units and amounts are summed per article; Articulos.Stock is in the GROUP BY so it
            ' can be selected, which gives one row per article with its current stock.
            cmd.CommandText = "SELECT " & Descripcion2 & " AS Descripcion2, Historico.CodBarras AS Codigo, Sum(Historico.Unidades) AS Cantidad, Sum(Historico.PrecioVenta) AS Precio, Articulos.Stock" &
                Origen & Filtros(cmd) & " GROUP BY " & Descripcion2 & ", Historico.CodBarras, Articulos.Stock"
            cmd.Connection = InicioCarga.dbConnection
            ' Clear drops the previous rows and keeps the columns from the last fill, so rows
            ' don't pile up across reloads.
            dbDataTable.Clear()
            dbAdapter.SelectCommand = cmd
            dbAdapter.Fill(dbDataTable)
            ' The columns are built unbound and the table is bound after them, so each column takes
            ' its field by DataPropertyName; the view keeps the largest quantity first.
            DataGridVentas.DataSource = Nothing
            ConfigGrid()
            dbDataTable.DefaultView.Sort = "Cantidad DESC"
            DataGridVentas.DataSource = dbDataTable

            ' The same filters once more, to count each sale (number and till) once.
            cmd = New OleDbCommand
            cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
            ' Same Origen with a fresh set of filter parameters; each distinct pair of NroVenta
            ' and NroCaja counts as one sale, so the same number on two tills counts twice.
            cmd.CommandText = "SELECT DISTINCT Historico.NroVenta, Historico.NroCaja" & Origen & Filtros(cmd)
            cmd.Connection = InicioCarga.dbConnection
            Dim VentasAdapter As New OleDbDataAdapter(cmd)
            VentasAdapter.Fill(VentasDataTable)

            ' The bar totals come from the bound table, not from the printed run; DBNull amounts
            ' or stocks count as 0. SumaStock adds each listed article's stock once, since the
            ' grouping gives one row per article.
            For Each Fila As DataRow In dbDataTable.Rows
                SumaTotal += IIf(IsDBNull(Fila("Precio")), 0, Fila("Precio"))
                SumaStock += IIf(IsDBNull(Fila("Stock")), 0, Fila("Stock"))
            Next
            JRBtnNet6.Texto = "Total " & Format(SumaTotal, "C" & InicioCarga.D)
            JrBtnNet2.Texto = "Stock: " & Format(SumaStock, "0.###")
            JrBtnNet4.Texto = "Ventas: " & VentasDataTable.Rows.Count
            JrBtnNet3.Texto = "Ítems: " & dbDataTable.Rows.Count
            InicioCarga.MOk()
        Catch ex As Exception
            ' The cursor is restored on failure too; the error message is the only report, and the
            ' bars keep their previous texts.
            InicioCarga.MOk()
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
