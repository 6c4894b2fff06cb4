' A Windows Forms window that shows a sales ranking in a grid, charts its top entries, and prints
' or previews it as a paginated landscape report. On load it fills the filter combo boxes from
' their lookup tables and reads the printer configuration row for the current caja into shared
' variables, then calls Limpiar and CargarRanquing. ConfigGrid defines the grid columns by name,
' and the printing and charting code read cells by those same names in the grid's sorted order.
' Printing runs through the PrintPage event of ImprimirArticulos, which calls ImprimeArticulos
' once per page. Row position, page number and running totals live in fields so they carry over
' from one page call to the next, and the print and preview buttons reset part of that state
' before starting.
Imports System.Data.OleDb
Imports System.Drawing.Image
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Data
Imports System.Windows
Public Class RanquingVentas

    Private ReadOnly dbAdapter As New OleDbDataAdapter
    Private ReadOnly dbDataSet As DataSet
    ''' <summary>
    ''' Its row count caps how many points CargarGrafico plots, even when the serie control asks for
    ''' more.
    ''' </summary>
    Private ReadOnly dbDataTable As New DataTable
    Private Totalregistros As Long
    Private ReadOnly RegistroActual As Long
    Private ReadOnly vali As Validar

    '----Variable para el JrBtnNet2

    Private ReadOnly RubrosdbAdapter As New OleDbDataAdapter("Select * from Rubros order by rubro", dbConnection)
    ''' <summary>
    ''' Each lookup combo uses the same trio: a fixed-query adapter over dbConnection, a DataSet
    ''' that only receives the schema from FillSchema, and a DataTable that receives the rows and
    ''' becomes the combo's DataSource in RanquingVentas_Load.
    ''' </summary>
    Private ReadOnly RubrosdbDataset As New DataSet
    Private ReadOnly RubrosdbDatatable As New DataTable
    Private ReadOnly RubrosdbDataRow As DataRow

    '---- Variables para el JrBtnNet3
    Private ReadOnly MarcasdbAdapter As New OleDbDataAdapter("Select * from Marcas order by Marca", dbConnection)
    Private ReadOnly MarcasdbDataset As New DataSet
    Private ReadOnly MarcasdbDatatable As New DataTable
    Private ReadOnly MarcasdbDataRow As DataRow

    '---- Variables para el JrBtnNet4
    Private ReadOnly EnvasesdbAdapter As New OleDbDataAdapter("Select * from Envases order by Envase", dbConnection)
    Private ReadOnly EnvasesdbDataset As New DataSet
    Private ReadOnly EnvasesdbDatatable As New DataTable
    Private ReadOnly EnvasesdbDataRow As DataRow

    '---- Variables para el JrBtnNet5
    Private ReadOnly DescripciondbAdapter As New OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", dbConnection)
    ''' <summary>
    ''' The Descripcion list is read from Articulos with DISTINCT, so a description shared by many
    ''' articles appears once in the combo.
    ''' </summary>
    Private ReadOnly DescripciondbDataset As New DataSet
    Private ReadOnly DescripciondbDatatable As New DataTable
    Private ReadOnly DescripciondbDataRow As DataRow


    '---- Variables para el JrBtnNet9
    Private ReadOnly SeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Private ReadOnly SeccionesdbDataset As New DataSet
    Private ReadOnly SeccionesdbDatatable As New DataTable
    Private ReadOnly SeccionesdbDataRow As DataRow

    '---- Variables para la carga de secciones
    Private ReadOnly SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    ''' <summary>
    ''' A second adapter over the same Secciones query. CargaCodSecciones clears and refills this
    ''' table, which leaves the table bound to the Seccion combo untouched.
    ''' </summary>
    Private ReadOnly SelSeccionesdbDataset As DataSet
    Private ReadOnly SelSeccionesdbDatatable As New DataTable
    Private ReadOnly SelSeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Holds the Codigo of the section whose name matches the Seccion combo text, or an empty
    ''' string when the text is empty or matches no row.
    ''' </summary>
    Private CodigoSeccion As String
    Private ReadOnly cmd As OleDbCommand

    '--- ConfiguracionCaja
    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    ''' <summary>
    ''' The ConfiguracionCaja row found for NroCaja in Cargaropciones, or Nothing when no row has
    ''' that key.
    ''' </summary>
    Private ConfiguracionCajadbDataRow As DataRow
    Private linea_actual As Integer
    Private linea_producto As Integer
    Private pagina As Integer
    ''' <summary>
    ''' The copy number printed in the report header; it starts at 1 and Button6 sets it back to 1
    ''' before each print.
    ''' </summary>
    Private copias As Integer = 1
    ''' <summary>
    ''' Preciototal and Cantidad are running sums over every printed row of the report. Page breaks
    ''' do not reset them, so the Total line on page N covers pages 1 to N. They return to 0 once
    ''' the last row is printed.
    ''' </summary>
    Private Preciototal As Decimal
    Private Cantidad As Decimal
    ''' <summary>
    ''' The latest chart capture from copiarGrafico; the previous bitmap is disposed before this
    ''' field is replaced.
    ''' </summary>
    Private img As Bitmap

    Private ReadOnly DocumentosCajadbAdapter As OleDbDataAdapter
    Private ReadOnly DocumentosCajadbDataSet As DataSet
    Private ReadOnly DocumentosCajadbDataTable As DataTable
    Private ReadOnly DocumentosCajadbDataRow As DataRow
    ''' <summary>
    ''' Only TipoDocumento is selected, so the filled table has a single column. Cargaropciones uses
    ''' Columns(0) as both the display member and the value member of TipoFacturaODocumento.
    ''' </summary>
    Private ReadOnly DocumentosCajadbAdapter2 As New OleDbDataAdapter("select TipoDocumento from Documentos", dbConnection)
    Private ReadOnly DocumentosCajadbDataSet2 As New DataSet
    Private ReadOnly DocumentosCajadbDataTable2 As DataTable
    Private ReadOnly DocumentosCajadbDataRow2 As DataRow

    '---- Variables del TipoPago
    Private ReadOnly TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", dbConnection)
    Private ReadOnly TPagosdbDataset As New DataSet
    Private ReadOnly TPagosdbDatatable As New DataTable
    Private ReadOnly TPagosdbDataRow As DataRow

    Private Dia1 As Date
    Private Dia2 As Date
    ''' <summary>
    ''' Index of the next grid row to print. It persists across PrintPage calls so a new page
    ''' resumes where the previous one stopped, and it returns to 0 when the last row has been
    ''' printed.
    ''' </summary>
    Private linea As Integer
    ''' <summary>
    ''' Page number shown in the header and in the "Sigue en Pagina" line. It is incremented at each
    ''' page break and reset to 1 at the end of the data.
    ''' </summary>
    Private nroPagina As Integer = 1
    Private ReadOnly RegPrecioTotal2 As Decimal
    Private ReadOnly Ventas As Decimal
    Private ReadOnly Recargo As Decimal
    Private ReadOnly Bonificacion As Decimal
    Private ReadOnly DevEnv As Decimal
    Private ReadOnly TotalVenta As Decimal
    Private ReadOnly VueltoEfectivo As Decimal
    Private ReadOnly NumTicket As String
    Private ReadOnly Pago As Decimal
    Private ReadOnly Vuelto As Decimal
    Private ReadOnly ImpreEpson As String()
    Private ReadOnly ImpreHasar As String()
    Private ReadOnly ImpreNCR As String()
    Private ReadOnly Puertos As String()
    Private ReadOnly Velocidades As Integer()
    Private ReadOnly TotalNeto As Decimal
    Private ReadOnly TotalIVA As Decimal
    Private ReadOnly CantArticulos As Single
    Private ReadOnly PagoRows As DataRow()
    Private ReadOnly DocRows As DataRow()
    Public Tpago As Byte()
    Public TpagoCadena As String()
    Public Pagos As Decimal()
    Public Saldos As Decimal()
    Public TotalVentas As Decimal()
    Public Ventas2 As Decimal()
    Public FechaRegistro As Date
    Public CodTipopagos As Integer()
    Public Vueltos As Decimal()
    Public CodTipoFactura As Integer
    Private ReadOnly SaldoClienteActual As String
    Private Total As Decimal
    Private ReadOnly Stock As Single
    Private ReadOnly Precio As Decimal
    ''' <summary>
    ''' Sum of the Precio cells on the current page only; it is cleared after each page break and at
    ''' the end of the data.
    ''' </summary>
    Private SubTotal As Decimal

    ''' <summary>
    ''' Binds the filter combos in a fixed order and then calls Cargaropciones, Limpiar and
    ''' CargarRanquing. The combos, the printer variables and TipoFacturaODocumento are set up
    ''' before the ranking is first loaded.
    ''' </summary>
    Private Sub RanquingVentas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        Rubro.DataSource = RubrosdbDatatable
        Rubro.DisplayMember = "Rubro"
        Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Binding a DataSource selects the first row. Clearing Text leaves the combo showing no
        ' filter value at start.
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


        ' Cargaropciones clears and fills this same table again right after. Because the table is
        ' bound to Cajas, each Clear also empties that combo until the next Fill.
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
        ' Cargaropciones must run before the ranking is loaded so that the printer variables and
        ' TipoFacturaODocumento are set.
        Cargaropciones()
        Limpiar()
        CargarRanquing()

    End Sub
    ''' <summary>
    ''' Loads ConfiguracionCaja, finds the row for NroCaja, and copies its printer fields into
    ''' shared variables. It then fills TipoFacturaODocumento according to Impresora and derives
    ''' TipoDocImpreso from the selection. Errors in the first stage are reported but do not stop
    ''' the second stage, which runs on whatever Impresora holds by then.
    ''' </summary>
    Sub Cargaropciones()

        Try
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            ' When the table is empty, or NroCaja is not found, none of the shared printer
            ' variables are assigned and they keep their earlier values.
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
                ' Rows.Find needs a primary key, or it throws MissingPrimaryKeyException. NroCaja
                ' is set as the key column here so Find can look up the current caja.
                Dim columns(1) As DataColumn

                columns(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")

                ConfiguracionCajadbDataTable.PrimaryKey = columns

                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                If Not IsNothing(ConfiguracionCajadbDataRow) Then

                    ' Each field falls back to 0 when it is DBNull, and NomDocImpreso falls back
                    ' to "Ticket". IIf evaluates both arguments, which is harmless here because
                    ' reading a DBNull cell does not throw. For example, an empty Puerto column
                    ' gives Puerto = 0.
                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow("Impresora")), 0, ConfiguracionCajadbDataRow("Impresora"))
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow("Modelo")), 0, ConfiguracionCajadbDataRow("Modelo"))
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow("Puerto")), 0, ConfiguracionCajadbDataRow("Puerto"))
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow("Velocidad")), 0, ConfiguracionCajadbDataRow("Velocidad"))
                    ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeTicket")), 0, ConfiguracionCajadbDataRow("ImprimeTicket"))
                    ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeListado")), 0, ConfiguracionCajadbDataRow("ImprimeListado"))
                    TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow("TipoDocImpreso"))
                    NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("NomDocImpreso")), "Ticket", ConfiguracionCajadbDataRow("NomDocImpreso"))
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try
        Try
            ' Impresora 1 and 3 to 6 list the TipoDocumento values from Documentos, and 2 lists
            ' the members of FiscalPrinterLib.DocumentosFiscales. With 0 or any other value the
            ' combo keeps its current contents.
            Select Case Impresora
                Case 1
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        TipoFacturaODocumento.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ' A column's Caption defaults to its ColumnName, so both members resolve
                        ' to the TipoDocumento column of the single-column result.
                        TipoFacturaODocumento.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        TipoFacturaODocumento.ValueMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        TipoFacturaODocumento.Text = ""
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try


                Case 2
                    ' An array of enum values works as a DataSource. SelectedValue is then the
                    ' enum member itself, which is why CInt later yields its numeric value.
                    TipoFacturaODocumento.DataSource = [Enum].GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    TipoFacturaODocumento.Text = ""

                Case 3, 4, 5, 6
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        TipoFacturaODocumento.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        TipoFacturaODocumento.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        TipoFacturaODocumento.ValueMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try


            End Select
            Try

                ' This overwrites the TipoDocImpreso just read from the configuration row.
                ' Impresora 2 gives the numeric value of the selected enum member, and 1, 3 and 4
                ' give the combo's SelectedIndex (-1 when nothing is selected). Impresora 0, 5, 6
                ' and any other value leave it at 0.
                TipoDocImpreso = 0
                Select Case Impresora
                    Case 0
                        TipoDocImpreso = 0
                    Case 2
                        TipoDocImpreso = CInt(TipoFacturaODocumento.SelectedValue)
                    Case 1, 3, 4

                        TipoDocImpreso = TipoFacturaODocumento.SelectedIndex
                End Select


            Catch
                ' The inner handler covers only the TipoDocImpreso step, so a conversion error
                ' there is reported without reaching the outer handler.
                MsgBox(Err.Description)
            End Try
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the five grid columns by hand and sorts by Cantidad. ImprimeArticulos and
    ''' CargarGrafico look cells up by the column Names set here: Descripcion, Codigo, Cantidad,
    ''' Precio and Stock. Renaming a column breaks printing and charting.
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

        ' The column is created as "Decripcion" and then renamed to "Descripcion", and it shows
        ' the Descripcion2 field. ImprimeArticulos reads the cell by the name "Descripcion", so
        ' the Name and the DataPropertyName must stay separate as set here.
        DataGridVentas.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
        DataGridVentas.Columns(0).Name = "Descripcion"
        DataGridVentas.Columns(0).DataPropertyName = "Descripcion2"
        DataGridVentas.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        DataGridVentas.Columns(0).Visible = True
        DataGridVentas.Columns(0).ReadOnly = False
        DataGridVentas.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' The Codigo values become the axis labels in CargarGrafico and the second column of the
        ' printed report.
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
        ' Three decimals, so fractional quantities sold by weight or volume show as, for example,
        ' 1.250. The printed report formats the same value with "0.#" instead.
        DataGridVentas.Columns("Cantidad").DefaultCellStyle.Format = "0.000"
        DataGridVentas.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridVentas.Columns("Cantidad").Width = 120
        DataGridVentas.Columns("Cantidad").Visible = True
        DataGridVentas.Columns("Cantidad").ReadOnly = False

        ' The header text includes the value returned by Divisa(), and ImprimeArticulos prints the
        ' same text as its price heading.
        DataGridVentas.Columns.Add("Precio", "Venta " & Divisa())
        DataGridVentas.Columns("Precio").Name = "Precio"
        DataGridVentas.Columns("Precio").DataPropertyName = "Precio"
        DataGridVentas.Columns("Precio").DefaultCellStyle.Format = "C" & D
        DataGridVentas.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridVentas.Columns("Precio").Width = 120
        DataGridVentas.Columns("Precio").Visible = True
        DataGridVentas.Columns("Precio").ReadOnly = True


        DataGridVentas.Columns.Add("Stock", "Stock")
        DataGridVentas.Columns("Stock").Name = "Stock"
        DataGridVentas.Columns("Stock").DataPropertyName = "Stock"
        DataGridVentas.Columns("Stock").DefaultCellStyle.Format = "0.000"
        DataGridVentas.Columns("Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridVentas.Columns("Stock").Width = 120
        DataGridVentas.Columns("Stock").Visible = True
        DataGridVentas.Columns("Stock").ReadOnly = False
        ' Descending by quantity gives the ranking order. CargarGrafico charts the first
        ' serie.Value rows and ImprimeArticulos prints the rows in this order.
        DataGridVentas.Sort(DataGridVentas.Columns("Cantidad"), System.ComponentModel.ListSortDirection.Descending)

    End Sub

    Private Sub DataGridVentas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridVentas.CellContentClick

    End Sub

    Private Sub DataGridVentas_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridVentas.CellEnter


    End Sub

    Private Sub DataGridVentas_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridVentas.KeyDown


    End Sub

    ''' <summary>
    ''' Sets Sel before opening the ItemSel dialog and puts it back to 0 afterwards. When Salida is
    ''' set, the chosen NroItem is written to Proveedor. Disposing the default instance makes the
    ''' next ItemSel use build a fresh form.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Proveedor.Text = NroItem
        End If
        Sel = 0

    End Sub

    ''' <summary>
    ''' Limpiar runs before reloading, whereas Button1 reloads with the current filter values.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Limpiar()
        CargarRanquing()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CargarRanquing()
    End Sub

    Private Sub JrBtnNet17_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Proveedor_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Close()
        Exit Sub
    End Sub


    Private Sub JrBtnNet14_Click(sender As Object, e As EventArgs) Handles JrBtnNet14.Click

    End Sub


    ''' <summary>
    ''' Reads the business's data from the first ConfigComercio row, ordered by RazonSocial, into
    ''' the ByRef arguments. It then looks up that business's IVA condition in IVAVendedor to fill
    ''' Descripcion and CodImp. ImprimeArticulos calls it on each page it renders, so both tables
    ''' are read again for each page.
    ''' </summary>
    Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)

        Dim dbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim dbrow As DataRow()
        Dim dbDataTable3 As New DataTable
        Dim Columns As DataColumn()

        Dim dbAdapter2 As OleDbDataAdapter
        Dim dbDataTable2 As DataTable
        Dim dbrow2 As DataRow

        Try
            dbDataTable3.Clear()
            dbAdapter.Fill(dbDataTable3)
            ' DataTable.Select never returns Nothing. With an empty table, dbrow(0) throws, the
            ' catch shows both messages, and every ByRef argument keeps the value the caller
            ' passed in.
            dbrow = dbDataTable3.Select
            If dbrow IsNot Nothing Then
                Razonsocial = dbrow(0).Item("RazonSocial")
                Direccion = dbrow(0).Item("Direccion")
                Localidad = dbrow(0).Item("Localidad")
                Provincia = dbrow(0).Item("Provincia")
                CodPostal = dbrow(0).Item("CodPostal")
                Telefono = dbrow(0).Item("Telefono")
                CondIVA = dbrow(0).Item("CondIVA")
                NroDeCUIT = dbrow(0).Item("NroDeCUIT")
                NroIngresosBrutos = dbrow(0).Item("NroIngresosBrutos")
                Email = dbrow(0).Item("Email")
                Sucursal = dbrow(0).Item("Sucursal")
                ' Only this field goes through ToString. The others are converted straight from
                ' the cell, so a DBNull in any of them throws and ends the method at the catch.
                DigitosInicioCodLocal = dbrow(0).Item("DigitosInicioCodLocal").ToString

                ' The IVAVendedor table is keyed on Codigo so Find can locate the condition code
                ' read above. When no row matches, Descripcion and CodImp keep the caller's
                ' values.
                dbAdapter2 = New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)

                dbDataTable2 = New DataTable
                dbDataTable2.Clear()
                dbAdapter2.Fill(dbDataTable2)

                Columns = New DataColumn(1) {}

                Columns(0) = dbDataTable2.Columns("Codigo")

                dbDataTable2.PrimaryKey = Columns

                With dbDataTable2.Rows
                    dbrow2 = .Find(CondIVA)

                End With

                If Not IsNothing(dbrow2) Then
                    With dbrow2

                        Descripcion = dbrow2("Descripcion").ToString
                        CodImp = dbrow2("CodImp")
                    End With
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos de Comercio")
        End Try
    End Sub


    ''' <summary>
    ''' Renders one report page per PrintPage call. It draws the logo or logo text, the title, the
    ''' business block, an optional client block and the column headings, then prints grid rows from
    ''' linea onward until the page fills or the data ends. Layout limits depend on the Apaisada and
    ''' MediaHoja settings. Row position, page number and totals are kept in fields between calls,
    ''' and e.HasMorePages tells the PrintDocument whether to call again.
    ''' </summary>
    Sub ImprimeArticulos(e As System.Drawing.Printing.PrintPageEventArgs)

        Dim fuente As New Font("arial", 10, FontStyle.Regular)
        ' The row font size comes from My.Settings.TamañoFuente, rounded to a whole number of
        ' points by CInt.
        Dim fuente_default As New Font("arial", CInt(My.Settings.TamañoFuente.SizeInPoints), FontStyle.Regular)

        Dim fuente_grande As New Font("arial", 20, FontStyle.Bold)

        Dim fuente_alto As Single
        Dim fuente_alto2 As Single
        Dim altura_items As Integer
        Dim altura_pagina As Integer
        Dim ypos As Integer
        Dim xpos As Single
        Dim nombre As String = ""
        Dim cantidad_items As Integer = 0
        Dim divisor As Integer = 1
        Dim punto As Integer = 0
        Dim productos_x_pagina As Integer
        Dim limite As Boolean = False
        Dim filas_pagina As Integer
        Dim mc As Integer
        Dim incremento As Integer
        Dim MedidaX As Integer

        xpos = e.MarginBounds.Top
        xpos = e.MarginBounds.Left

        ' punto is the maximum number of rows per page. productos_x_pagina is subtracted from the
        ' page height to give altura_items, and divisor 2 halves the usable height. Landscape uses
        ' 18 rows. Half-sheet mode uses 9 rows on half the height when the row count is at most 20
        ' minus the font size; for example, at 10 pt up to 10 rows fit on a half sheet. Every
        ' other case uses 30 rows.
        productos_x_pagina = 15

        cantidad_items = DataGridVentas.RowCount

        If My.Settings.Apaisada = True Then
            punto = 18
            productos_x_pagina = 50
        Else
            If My.Settings.MediaHoja = True Then
                If cantidad_items <= 20 - fuente_default.SizeInPoints Then
                    divisor = 2
                    punto = 9
                    productos_x_pagina = 15
                Else
                    punto = 30
                    productos_x_pagina = 50
                End If
            Else
                punto = 30
                productos_x_pagina = 50
            End If
        End If

        ypos = e.MarginBounds.Top

        filas_pagina = 0
        limite = False

        ' altura_pagina holds the page width less 15 and serves as the horizontal extent for
        ' centering and for the boxes. For a landscape Letter page with Bounds 1100 x 850, it is
        ' 1085.
        altura_pagina = e.PageSettings.Bounds.Width - 15

        ' This is the vertical limit for rows and the anchor for the footer bands. Landscape
        ' Letter, with height 850, divisor 1 and productos_x_pagina 50, gives 800. Half-sheet mode
        ' on a portrait page of height 1100 gives 1100 / 2 - 15 = 535.
        altura_items = e.PageSettings.Bounds.Height / divisor - productos_x_pagina

        Dim text_brush As New SolidBrush(Color.Black)

        Dim fuente_resumen As New Font("arial", 9, FontStyle.Bold)
        Dim simbolo_moneda_dinero As New Font("arial", 10, FontStyle.Regular)

        fuente_alto = fuente_default.GetHeight(e.Graphics)

        fuente_alto2 = fuente_resumen.GetHeight(e.Graphics)

        mc = My.Settings.MC

        ' incremento shifts the Código, Stock, Venta and Cantidad columns right. For example, MC 2
        ' with a 10 pt font gives 2 * 5 = 10, so Código moves from x 360 to 370. CInt rounds half
        ' to even, so a 9 pt font gives CInt(4.5) = 4.
        incremento = mc * CInt(fuente_default.SizeInPoints / 2)
        ' MedidaX is the horizontal center used to place the logo image and the logo text.
        MedidaX = CInt(altura_pagina / 2)

        Try
            ' filas_pagina was just set to 0, so this header block runs on every page, not only
            ' the first.
            If filas_pagina = 0 Then

                Dim MyBanner As Image = Nothing

                'Codigo para la captura de archivos en una ruta valida de disco 
                'sin modificar el Codigo se puede cargar logotipos validos para mapa de bits


                If My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    ' The logo is loaded from ImagenLogo.tmp in the application folder on each
                    ' page. Image.FromFile keeps the file locked until the Dispose below. When
                    ' SeleccionLogo is on but the file is missing, no logo is drawn at all.
                    MyBanner = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(MyBanner) Then

                        ' A 300 x 100 box starting 150 left of MedidaX, so the logo is centered
                        ' horizontally near the top.
                        e.Graphics.DrawImage(MyBanner, MedidaX - 150, 50, 300, 100)

                        If My.Settings.MarcadeAgua Then
                            Dim imageAttributes As New System.Drawing.Imaging.ImageAttributes
                            ' The ColorMatrix halves alpha and adds 0.5 to red, green and blue.
                            ' The logo is redrawn large as a faded, lightened watermark behind the
                            ' item area.
                            Dim colorMatrix As New System.Drawing.Imaging.ColorMatrix(New Single()() _
                          {New Single() {1, 0, 0, 0, 0},
                                New Single() {0, 1, 0, 0, 0},
                                New Single() {0, 0, 1, 0, 0},
                                New Single() {0, 0, 0, 0.5F, 0},
                                New Single() {0.5F, 0.5F, 0.5F, 0, 0}})
                            imageAttributes.SetColorMatrix(colorMatrix, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Default)
                            Dim w As Integer = MyBanner.Width
                            Dim h As Integer = MyBanner.Height
                            ' The watermark rectangle depends on the page height. With
                            ' PageBounds.Height 850 and altura_items 800, X = CInt(141.67) = 142,
                            ' so the box starts at y 292 and is 800 - 142 - 250 = 408 high, with a
                            ' width of altura_pagina - 75.
                            Dim X As Integer = CInt(((e.PageBounds.Height) / 6))
                            e.Graphics.DrawImage(MyBanner, New Rectangle(40, X + 150, (altura_pagina - 75), (altura_items - X - 250)), 0, 0, w, h, GraphicsUnit.Pixel, imageAttributes)

                        End If
                        MyBanner.Dispose()
                    End If
                Else
                    If Not My.Settings.SeleccionLogo Then
                        ' A text logo is used when no image logo is selected. It is centered
                        ' roughly by assuming each character is half the font size wide; a
                        ' 10-character logo at 20 pt starts 100 units left of MedidaX. Without a
                        ' logo text or font, the program name is printed and the left block moves
                        ' down one line.
                        If Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then
                            Dim text_logo As New SolidBrush(My.Settings.ColorLogoFore)

                            e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, text_logo, 0.0F + MedidaX - My.Settings.Logo.Length / 2 * My.Settings.FuenteLogo.SizeInPoints, 80.0F)
                        Else
                            e.Graphics.DrawString(NOMBREPrograma, fuente, text_brush, 0.0F + MedidaX - NOMBREPrograma.Length / 2 * fuente.SizeInPoints, 100.0F)
                            ypos = ypos + fuente_alto
                        End If

                    End If

                End If
                Dim encabezado As String = "Ranquing de Ventas"
                Dim anchoencabezado As Single
                ' The title width is estimated as length * size * 3 / 8. "Ranquing de Ventas" at
                ' 20 pt gives 18 * 20 * 3 / 8 = 135, and that is subtracted from half the page
                ' width. The title is drawn at y 250, inside the third header box.
                anchoencabezado = encabezado.Length * fuente_grande.SizeInPoints * 3 / 8
                e.Graphics.DrawString(encabezado, fuente_grande, Brushes.Black, CSng((altura_pagina / 2) - anchoencabezado), CSng((250)))


                '////////////////////////////////////////////////////////////////////////////
                'IMPRIMIR EMPRESA, DOMICILIO ,FECHA, CAJA, CODIGO EMPLEADO, FACTURA NRO
                '///////////////////////////////////////////////////////////////////////////
                Dim NombreLocalidad As String = ""
                Dim Domicilio As String = ""
                Dim Localidad As String = ""
                Dim Provincia As String = ""
                Dim CodPos As String = ""
                Dim Telefono As String = ""
                Dim CondicionIVA As String = ""
                Dim NroCUIT As String = ""
                Dim NroIngBrutos As String = ""
                Dim Email As String = ""
                Dim Sucursal As String = ""
                Dim CodigoPostal As String = ""
                Dim Descripcion As String = ""
                Dim CodigoImp As String = ""


                ' The twelfth argument is filled from DigitosInicioCodLocal; the CodigoPostal
                ' variable it lands in is not printed afterwards.
                BuscarConfiguracionComercio(NombreLocalidad, Domicilio, Localidad, Provincia, CodPos, Telefono, CondicionIVA, NroCUIT, NroIngBrutos, Email, Sucursal, CodigoPostal, Descripcion, CodigoImp)

                ypos = 40

                ' The right-hand block starts 270 units from the right edge at y 40, and each line
                ' goes down by the height of the 9 pt bold font.
                xpos = altura_pagina - 270

                e.Graphics.DrawString("Ventas Agrupadas N°:" & My.Settings.NCF & "-" & NroVenta.ToString, fuente, Brushes.Black, xpos, ypos)
                ypos = CInt((ypos + fuente_alto2))
                e.Graphics.DrawString("Caja Nº " & NroCaja.ToString & " Nro. Empleado: " & NroCodVendedor.ToString, simbolo_moneda_dinero, Brushes.Black, xpos, ypos)
                ypos = CInt((ypos + fuente_alto2))
                ' The date and time come from Now while the page is rendered, so a preview and a
                ' later print can show different times.
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), simbolo_moneda_dinero, Brushes.Black, xpos, ypos)

                ypos = CInt((ypos + fuente_alto2))
                e.Graphics.DrawString("Nro CUIT:" & NroCUIT, fuente_resumen, Brushes.Black, xpos, ypos)

                ypos = CInt((ypos + fuente_alto2))
                e.Graphics.DrawString("Ing. Brutos:" & NroIngBrutos, fuente_resumen, Brushes.Black, xpos, ypos)

                ypos = CInt((ypos + fuente_alto2))
                e.Graphics.DrawString("Cond. IVA:" & CondicionIVA & " " & Descripcion, fuente_resumen, Brushes.Black, xpos, ypos)

                ypos = CInt((ypos + fuente_alto2))
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, fuente_resumen, Brushes.Black, xpos, ypos)

                ypos = 40
                ' The business block on the left starts at x 35, y 60, under the same line spacing
                ' as the right-hand block.
                ypos = 60
                e.Graphics.DrawString(NombreLocalidad, fuente_resumen, Brushes.Black, 35, ypos)
                ypos = CInt((ypos + fuente_alto2))
                e.Graphics.DrawString(Domicilio, fuente_resumen, Brushes.Black, 35, ypos)
                ypos = CInt((ypos + fuente_alto2))

                e.Graphics.DrawString("(" & CodPos & ") " & Localidad & " " & Provincia, fuente_resumen, Brushes.Black, 35, ypos)
                ypos = CInt((ypos + fuente_alto2))
                e.Graphics.DrawString("Tél: " & Telefono, fuente_resumen, Brushes.Black, 35, ypos)
                ypos = CInt((ypos + fuente_alto2))
                e.Graphics.DrawString("Email: " & Email, fuente_resumen, Brushes.Black, 35, ypos)
                '/////////////////////////////////////////////////////////////////////
                '         IMPRIMIR CLIENTE                                          //
                '/////////////////////////////////////////////////////////////////////

                If Not My.Settings.MatrizPuntosInforme Then
                    ' The boxes are skipped when MatrizPuntosInforme is set. Otherwise three
                    ' header boxes span y 20 to 170, 170 to 230 and 230 to 290. A shaded heading
                    ' bar spans 290 to 310, and three footer bands sit at altura_items - 70, - 50
                    ' and - 30; with altura_items 800 they are at 730, 750 and 770.
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, altura_pagina - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, altura_pagina - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, altura_pagina - 40, 60)

                    '///////////////////////////////////////////////////////////////////
                    '             IMPRIME ENCABEZADO DE ARTICULOS
                    '///////////////////////////////////////////////////////////////////

                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, CInt(altura_pagina - 40), 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, CInt(altura_pagina - 40), 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, altura_items - 70, altura_pagina - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, altura_items - 70, altura_pagina - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, altura_items - 50, altura_pagina - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, altura_items - 30, altura_pagina - 40, 20)
                End If

                Dim Domici As String = ""
                Dim CondIva As String = ""
                Dim NroCUIL As String = ""
                Dim NroIngBru As String = ""
                Dim LimiteDeCredito As String = ""
                Dim Saldo As String = ""
                Dim FechaSaldo As String = ""
                Dim DatosDelTitula As String = ""
                Dim Documento As String = ""
                Dim NroDocumento As String = ""
                Dim CtaCorriente As Boolean = False
                Dim Mayorist As Boolean = False
                Dim Observaciones As String = ""
                Dim Descripcio As String = ""

                ' Val reads the leading number of the Clientes text, so "12 abc" gives 12 and an
                ' empty or non-numeric text gives 0. The client block inside the box at y 170 is
                ' printed only for a positive code.
                Cliente = CInt(Val(Clientes.Text))
                If Cliente > 0 Then
                    BuscarCliente(Cliente, nombre, Domici, Localidad, Provincia, CodPos, Telefono, CondIva, NroCUIL, NroIngBru, Email, LimiteDeCredito, Saldo, FechaSaldo, DatosDelTitula, Documento, NroDocumento, CtaCorriente, Mayorist, Observaciones, Descripcio, CodigoImp)

                    ypos = 175
                    e.Graphics.DrawString("Cliente: " & Cliente & " " & nombre & " Documento: " & NroDocumento, simbolo_moneda_dinero, Brushes.Black, 35, ypos)
                    ypos = CInt((ypos + fuente_alto2))
                    e.Graphics.DrawString(My.Settings.IT & ": " & NroCUIL & "  Cond. " & My.Settings.IVA & ": " & Descripcio, simbolo_moneda_dinero, Brushes.Black, 35, ypos)
                    ypos = CInt((ypos + fuente_alto2))
                    e.Graphics.DrawString("Domicilio: " & Domici & "  Localidad: " & Localidad & " Provincia: " & Provincia, simbolo_moneda_dinero, Brushes.Black, 35, ypos)
                    ypos = CInt((ypos + fuente_alto2))

                    ypos = CInt((ypos + fuente_alto2))
                    ypos = CInt((ypos + fuente_alto2))

                End If
                ' The page is marked as the last by default. Only the page-break branch below
                ' turns HasMorePages back on. An exception raised among the rows lands in the
                ' catch with this False still in place, so printing stops at that page.
                e.HasMorePages = False
                '////////////////////////////////////////////////////////
                'IMPRIMIR ARTICULOS
                '////////////////////////////////////////////////////////
                ypos = 295

                e.Graphics.DrawString("Descripción", fuente, Brushes.Black, 35, ypos)
                e.Graphics.DrawString("Código", fuente, Brushes.Black, 360 + incremento, ypos)
                e.Graphics.DrawString("Stock", fuente, Brushes.Black, 500 + incremento, ypos)

                e.Graphics.DrawString("Venta " & Divisa(), fuente, Brushes.Black, 560 + incremento, ypos)
                e.Graphics.DrawString("Cantidad", fuente, Brushes.Black, 700 + incremento, ypos)

            End If

            ypos = 315
            Dim item As Long

            ' Local, so the "SubTotal Cantidad" line covers only the rows of this page.
            Dim SubTotalCantidad As Decimal = 0

            For item = linea To cantidad_items - 1

                If Not My.Settings.MatrizPuntosInforme Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, ypos, altura_pagina - 40, Math.Round(CDec(fuente_alto), 0))
                End If
                ' Descripción is cut to 30 + MC characters and Código to 20, so long texts do not
                ' run into the next column.
                e.Graphics.DrawString(Mid(DataGridVentas.Rows(CInt(item)).Cells("Descripcion").Value.ToString, 1, 30 + mc), simbolo_moneda_dinero, Brushes.Black, 35, ypos)
                e.Graphics.DrawString(Mid(DataGridVentas.Rows(CInt(item)).Cells("codigo").Value.ToString, 1, 20), simbolo_moneda_dinero, Brushes.Black, 360 + incremento, ypos)
                e.Graphics.DrawString(Format(DataGridVentas.Rows(CInt(item)).Cells("Stock").Value, "0.#"), simbolo_moneda_dinero, Brushes.Black, 500 + incremento, ypos)
                e.Graphics.DrawString(Format(DataGridVentas.Rows(CInt(item)).Cells("Precio").Value, "C" & D), simbolo_moneda_dinero, Brushes.Black, 560 + incremento, ypos)
                e.Graphics.DrawString(Format(DataGridVentas.Rows(CInt(item)).Cells("Cantidad").Value, "0.#"), simbolo_moneda_dinero, Brushes.Black, 700 + incremento, ypos)
                ' Cell values are added through implicit conversion, so an empty or non-numeric
                ' Precio or Cantidad cell throws and ends the page at the catch.
                Preciototal = Preciototal + DataGridVentas.Rows(CInt(item)).Cells("Precio").Value
                Cantidad = Cantidad + DataGridVentas.Rows(CInt(item)).Cells("Cantidad").Value
                SubTotalCantidad = SubTotalCantidad + DataGridVentas.Rows(CInt(item)).Cells("Cantidad").Value
                SubTotal = SubTotal + DataGridVentas.Rows(CInt(item)).Cells("Precio").Value
                filas_pagina = filas_pagina + 1
                ypos = CInt((ypos + fuente_alto))
                linea = linea + 1

                limite = False
                ' A page breaks when ypos reaches 90 above altura_items or the row count reaches
                ' punto, but never after the last row. In landscape, with altura_items 800 and
                ' 16-unit rows starting at 315, ypos reaches 710 only after 25 rows, so the 18-row
                ' limit of punto applies first.
                If (ypos >= (altura_items - 90) Or filas_pagina >= punto) And linea < cantidad_items Then


                    filas_pagina = 0
                    nroPagina = nroPagina + 1

                    ' The footer bands hold the page subtotal and page quantity on the upper line
                    ' and the running total and running quantity on the line below. The note with
                    ' the next page number goes in the bottom band.
                    e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & D), fuente, Brushes.Black, altura_pagina - 200, altura_items - 70)

                    e.Graphics.DrawString("Total: " & Format(Preciototal, "C" & D), fuente, Brushes.Black, altura_pagina - 200, altura_items - 47)
                    e.Graphics.DrawString("Cantidad: " & Format(Cantidad, "0.#"), fuente, Brushes.Black, altura_pagina - 400, altura_items - 47)
                    e.Graphics.DrawString("SubTotal Cantidad: " & Format(SubTotalCantidad, "0.#"), fuente, Brushes.Black, altura_pagina - 400, altura_items - 70)

                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina & "...", fuente, text_brush, altura_pagina - 200, altura_items - 27)
                    ' Only the page subtotal is cleared here. Preciototal and Cantidad continue,
                    ' and because linea already points to the next row, the next PrintPage call
                    ' resumes there.
                    SubTotal = 0
                    ypos = 0
                    e.HasMorePages = True
                    Exit For

                End If


                ' After the last row, the final footers are printed and linea, nroPagina and every
                ' total are reset. This leaves the fields ready for the next print or preview
                ' without any extra reset.
                If linea >= cantidad_items Then
                    e.HasMorePages = False
                    linea = 0

                    e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & D), fuente, Brushes.Black, altura_pagina - 200, altura_items - 70)
                    e.Graphics.DrawString("Total: " & Format(Preciototal, "C" & D), fuente, Brushes.Black, altura_pagina - 200, altura_items - 47)
                    e.Graphics.DrawString("Cantidad: " & Format(Cantidad, "0.#"), fuente, Brushes.Black, altura_pagina - 400, altura_items - 47)
                    e.Graphics.DrawString("SubTotal Cantidad: " & Format(SubTotalCantidad, "0.#"), fuente, Brushes.Black, altura_pagina - 400, altura_items - 70)


                    Preciototal = 0
                    nroPagina = 1
                    SubTotal = 0
                    Cantidad = 0
                    Exit For

                End If

            Next

            ' With an empty grid the loop does not run and linea stays 0. This block then repeats
            ' the header-only page until copias reaches the dialog's copy count, after which the
            ' branch below resets copias to 1.
            If linea >= cantidad_items And copias < CInt(ImprimirArticulos.PrinterSettings.Copies) Then

                copias = copias + 1
                nroPagina = 1
                linea = 0
                Total = 0
                SubTotal = 0
                e.HasMorePages = True

            ElseIf linea >= cantidad_items Then
                e.HasMorePages = False

                nroPagina = 1
                linea = 0
                Total = 0
                SubTotal = 0
                copias = 1
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Finds the customer by Codigo in Clientes and its IVA condition in IVAComprador. When the
    ''' code is not found, nothing is assigned. The text fields are read with ToString, so a DBNull
    ''' there gives an empty string; other fields throw on DBNull and show the error.
    ''' </summary>
    Sub BuscarCliente(Codigo As Integer, ByRef NOMBREprograma As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef NroIngBrutos As String, ByRef Email As String, ByRef LimiteDeCredito As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef DatosDelTitular As String, ByRef TipoDocumento As String, ByRef NroDocumento As String, ByRef CuentaCorriente As Boolean, ByRef Mayorista As Boolean, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)

        ' The whole Clientes table is loaded and keyed on Codigo so Rows.Find can locate the one
        ' customer.
        Dim dbAdapter As New OleDbDataAdapter("Select * from Clientes order by codigo", dbConnection)
        Dim Columns As DataColumn()
        Dim rowQuery As DataRow
        Dim dbDataTable As New DataTable
        Dim dbAdapter2 As OleDbDataAdapter
        Dim dbDataTable2 As DataTable
        Dim dbrow2 As DataRow
        Try
            dbDataTable.Clear()
            dbAdapter.Fill(dbDataTable)

            Columns = New DataColumn(1) {}

            Columns(0) = dbDataTable.Columns("Codigo")

            dbDataTable.PrimaryKey = Columns

            With dbDataTable.Rows
                rowQuery = .Find(Codigo)

            End With

            If rowQuery IsNot Nothing Then
                NOMBREprograma = rowQuery.Item("Nombre").ToString
                Domicilio = rowQuery.Item("Domicilio").ToString
                Localidad = rowQuery.Item("Localidad").ToString
                Provincia = rowQuery.Item("Provincia").ToString
                Telefono = rowQuery.Item("Telefono").ToString
                CondicionIVA = rowQuery.Item("CondicionIVA").ToString
                NroIngBrutos = rowQuery.Item("NroIngBrutos").ToString
                NroCUIT = rowQuery.Item("NroCUIT").ToString
                ' The text fields use ToString, so a DBNull there becomes an empty string instead
                ' of an error.
                LimiteDeCredito = rowQuery.Item("LimiteDeCredito").ToString
                Saldo = rowQuery.Item("Saldo").ToString
                FechaSaldo = rowQuery.Item("FechaSaldo").ToString
                DatosDelTitular = rowQuery.Item("DatosDelTitular").ToString
                TipoDocumento = rowQuery.Item("TipoDocumento").ToString
                NroDocumento = rowQuery.Item("NroDocumento").ToString
                ' These two flags are converted straight from the cell, not through ToString, so
                ' the Boolean ByRef arguments receive True or False.
                CuentaCorriente = rowQuery.Item("CuentaCorriente")
                Mayorista = rowQuery.Item("Mayorista")
                Email = rowQuery.Item("Email").ToString
                Observaciones = rowQuery.Item("Observaciones").ToString

                ' IVAComprador is read only when the customer exists. When its code matches no
                ' row, Descripcion and CodImp keep the caller's values.
                dbAdapter2 = New OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)

                dbDataTable2 = New DataTable
                dbDataTable2.Clear()
                dbAdapter2.Fill(dbDataTable2)

                Columns = New DataColumn(1) {}

                Columns(0) = dbDataTable2.Columns("Codigo")

                dbDataTable2.PrimaryKey = Columns

                With dbDataTable2.Rows
                    dbrow2 = .Find(CondicionIVA)

                End With

                If Not IsNothing(dbrow2) Then
                    With dbrow2

                        Descripcion = dbrow2("Descripcion").ToString
                        CodImp = dbrow2("CodImp")
                    End With
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos Clientes")
        End Try
    End Sub

    ''' <summary>
    ''' PrintDialog1 and ImprimirArticulos share one PrinterSettings object, so the printer name set
    ''' after the assignment is the one preselected in the dialog. On OK, every pagination field and
    ''' total is reset, the dialog's settings are copied back, the chart is captured, and printing
    ''' starts. Each page then comes through ImprimirArticulos_PrintPage.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True

        PrintDialog1.Document = ImprimirArticulos
        ImprimirArticulos.DefaultPageSettings.Landscape = True
        PrintDialog1.PrinterSettings = ImprimirArticulos.PrinterSettings
        ImprimirArticulos.PrinterSettings.PrinterName = My.Settings.Impresora

        Dim result As DialogResult = PrintDialog1.ShowDialog()


        If result = DialogResult.OK Then

            linea_producto = 0
            pagina = 1
            linea = 0
            nroPagina = 1
            copias = 1
            Preciototal = 0
            Cantidad = 0
            SubTotal = 0
            ImprimirArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            copiarGrafico()
            ImprimirArticulos.DefaultPageSettings.Landscape = True

            ImprimirArticulos.Print()

        End If


    End Sub

    ''' <summary>
    ''' Rebuilds Chart1 from scratch as one series with one point per ranked row. Each point takes
    ''' its height and label from Cantidad and its axis label from Codigo. The series is drawn with
    ''' the "CYlinder" DrawingStyle.
    ''' </summary>
    Sub CargarGrafico()

        Chart1.ChartAreas.Clear()
        Chart1.Series.Clear()
        Chart1.Titles.Clear()

        ' Add is called with the number 0, which names the new area and series "0".
        Chart1.ChartAreas.Add(0)
        Chart1.Series.Add(0)

        Chart1.Titles.Add("Ranquing de Ventas")
        Chart1.Titles(0).Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)

        'Figura
        Chart1.Series(0).SetCustomProperty("DrawingStyle", "CYlinder")

        Totalregistros = dbDataTable.Rows.Count
        ' Points are taken from the top of the grid, and the grid is sorted by quantity, so the
        ' chart shows the leading items. With serie at 10 and 6 rows, points 0 to 5 are plotted.
        ' With serie at 0 the range is 0 to -1 and the chart is empty.
        For i As Short = 0 To CShort(serie.Value - 1)
            If i < Totalregistros Then
                ' Points.Add(i) appends a point whose Y is i. It becomes Points(i) because points
                ' are appended in order, and its Y value is then replaced by the quantity.
                Chart1.Series(0).Points.Add(i)
                Chart1.Series(0).Points(i).YValues = New Double() {CDbl(DataGridVentas.Rows(i).Cells("Cantidad").Value)}
                Chart1.Series(0).Points(i).AxisLabel = CStr(DataGridVentas.Rows(i).Cells("codigo").Value)
                Chart1.Series(0).Points(i).Label = CStr(DataGridVentas.Rows(i).Cells("Cantidad").Value)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Changing the number of points redraws the chart at once.
    ''' </summary>
    Private Sub serie_ValueChanged(sender As Object, e As EventArgs) Handles serie.ValueChanged
        CargarGrafico()

    End Sub
    ''' <summary>
    ''' Resolves the Seccion combo text to its Codigo by a case-insensitive linear scan of
    ''' Secciones. An empty text or no match leaves CodigoSeccion empty. Any error jumps to L0,
    ''' which only shows the message.
    ''' </summary>
    Sub CargaCodSecciones()
        On Error GoTo L0
        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If
        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
        For i As Long = 0 To SelSeccionesdbDatatable.Rows.Count - 1
            With SelSeccionesdbDatatable.Rows

                ' UCase on both sides makes the match case-insensitive. A non-matching row sets
                ' the code to "" and the loop continues, so only a matching row leaves a value.
                If UCase(SelSeccionesdbDatatable.Rows(CInt(i)).Item("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(CInt(i)).Item("Codigo").ToString
                    Exit For
                Else
                    CodigoSeccion = ""
                End If
            End With
        Next
        Exit Sub
L0:     MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Captures the chart as it appears on screen into img. The area is the chart's size, and its
    ''' position is the main window's location plus this form's location plus the chart's location,
    ''' with fixed offsets and 20 more when maximized. CopyFromScreen copies whatever pixels are
    ''' there, so the chart must be visible and not covered.
    ''' </summary>
    Sub copiarGrafico()
        Dim part As Graphics
        Dim tam As Size

        part = CreateGraphics()
        tam = Chart1.Size

        Dim bmp As New Bitmap(tam.Width, tam.Height, part)
        Dim gr As Graphics

        gr = Graphics.FromImage(bmp)

        gr.CopyFromScreen(Principal.Location.X + Location.X + Chart1.Location.X + 15, Principal.Location.Y + Location.Y + Chart1.Location.Y + 85 + IIf(WindowState = FormWindowState.Maximized, 20, 0), 0, 0, tam)
        gr.Dispose()
        part.Dispose()
        ' The previous bitmap is released before the new capture replaces it, so repeated prints
        ' do not hold old bitmaps.
        If img IsNot Nothing Then img.Dispose()
        img = bmp

    End Sub


    ''' <summary>
    ''' Opens a preview of the same report. PrintPreviewDialog renders the pages through
    ''' ImprimirArticulos_PrintPage, just like printing. Only linea_actual and pagina are reset
    ''' here; linea, nroPagina and the totals start from the values left by the end-of-data reset in
    ''' ImprimeArticulos.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            linea_actual = 0
            pagina = 1
            copiarGrafico()
            ImprimirArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirArticulos
            ImprimirArticulos.DefaultPageSettings.Landscape = True
            PrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Sel to 4 and writes the chosen NroItem to Clientes. ImprimeArticulos reads that text to
    ''' decide whether to print the client block. Sel is not reset afterwards.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Clientes.Text = NroItem
        End If
    End Sub

    ''' <summary>
    ''' Sets Sel to 2 and writes the chosen NroItem to Vendedores; Sel is not reset afterwards.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Vendedores.Text = NroItem
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' GenerarExcel receives the grid itself, so the export follows its current rows.
        GenerarExcel(DataGridVentas)
    End Sub

    ''' <summary>
    ''' The PrintDocument raises this event once per page for both printing and preview. It keeps
    ''' calling it while ImprimeArticulos leaves e.HasMorePages set to True.
    ''' </summary>
    Private Sub ImprimirArticulos_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImprimirArticulos.PrintPage

        ImprimeArticulos(e)

    End Sub
End Class
