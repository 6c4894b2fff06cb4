' Windows Forms screen that ranks purchases by quantity. On load it fills lookup combo boxes
' through the OLE DB connection held by InicioCarga, reads this till's printer settings, and shows
' the ranking in DataGridCompras, whose columns ConfigGrid defines. CargarGrafico plots the top
' grid rows as a chart series. Printing and preview both go through the ImprimirArticulos
' PrintPage handler into ImprimeArticulos, which draws one page per call. Paging state lives in
' the form fields linea, nroPagina, copias, SubTotal, Preciototal and Cantidad, which carry over
' between PrintPage calls and are reset after the last row of the last copy.
Imports System.Data.OleDb

Public Class RanquingCompras

    Dim dbAdapter As New OleDbDataAdapter
    Dim dbDataSet As DataSet
    ''' <summary>
    ''' Only its row count is read here: CargarGrafico stores it in Totalregistros and never plots
    ''' more points than this.
    ''' </summary>
    Dim dbDataTable As New DataTable
    Dim Totalregistros As Long
    Dim RegistroActual As Long
    Dim vali As Validar
    ''' <summary>
    ''' Every lookup adapter is built with the form on the shared InicioCarga.dbConnection. The Load
    ''' handler fills each one once, and the sorted query fixes the order of the combo items.
    ''' </summary>
    Dim RubrosdbAdapter As New OleDbDataAdapter("Select * from Rubros order by rubro", InicioCarga.dbConnection)
    Dim RubrosdbDataset As New DataSet
    Dim RubrosdbDatatable As New DataTable
    Dim RubrosdbDataRow As DataRow
    Dim MarcasdbAdapter As New OleDbDataAdapter("Select * from Marcas order by Marca", InicioCarga.dbConnection)
    Dim MarcasdbDataset As New DataSet
    Dim MarcasdbDatatable As New DataTable
    Dim MarcasdbDataRow As DataRow
    Dim EnvasesdbAdapter As New OleDbDataAdapter("Select * from Envases order by Envase", InicioCarga.dbConnection)
    Dim EnvasesdbDataset As New DataSet
    Dim EnvasesdbDatatable As New DataTable
    Dim EnvasesdbDataRow As DataRow
    ''' <summary>
    ''' DISTINCT makes each article description appear once in the combo, even when several articles
    ''' share the same text.
    ''' </summary>
    Dim DescripciondbAdapter As New OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", InicioCarga.dbConnection)
    Dim DescripciondbDataset As New DataSet
    Dim DescripciondbDatatable As New DataTable
    Dim DescripciondbDataRow As DataRow
    Dim SeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Dim SeccionesdbDataset As New DataSet
    Dim SeccionesdbDatatable As New DataTable
    Dim SeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Same query as the Secciones adapter above, but it fills its own table. CargaCodSecciones can
    ''' then clear and refill that table without emptying the list bound to the Seccion combo.
    ''' </summary>
    Dim SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Dim SelSeccionesdbDataset As DataSet
    Dim SelSeccionesdbDatatable As New DataTable
    Dim SelSeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Set by CargaCodSecciones. It is an empty string when the combo is empty or no section name
    ''' matches.
    ''' </summary>
    Dim CodigoSeccion As String
    Dim cmd As OleDbCommand
    Dim linea_actual As Integer
    Dim linea_producto As Integer
    Dim pagina As Integer
    ''' <summary>
    ''' Number of the copy being printed. ImprimeArticulos raises it up to PrinterSettings.Copies
    ''' and puts it back to 1 after the last copy or after an error.
    ''' </summary>
    Dim copias As Integer = 1
    Dim ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)
    Dim ConfiguracionCajadbDataset As New DataSet
    Dim ConfiguracionCajadbDataTable As New DataTable
    Dim ConfiguracionCajadbDataRow As DataRow
    ''' <summary>
    ''' Grand totals of the Precio and Cantidad cells over every page of the current copy. They are
    ''' cleared only when the listing ends or printing fails.
    ''' </summary>
    Dim Preciototal As Decimal
    Dim Cantidad As Decimal
    ''' <summary>
    ''' Latest screen capture of the chart made by copiarGrafico. The previous bitmap is disposed
    ''' before this field is replaced.
    ''' </summary>
    Dim img As Bitmap
    Dim DocumentosCajadbAdapter As OleDbDataAdapter
    Dim DocumentosCajadbDataSet As DataSet
    Dim DocumentosCajadbDataTable As DataTable
    Dim DocumentosCajadbDataRow As DataRow
    Dim DocumentosCajadbAdapter2 As New OleDbDataAdapter("select TipoDocumento from Documentos", InicioCarga.dbConnection)
    Dim DocumentosCajadbDataSet2 As New DataSet
    Dim DocumentosCajadbDataTable2 As DataTable
    Dim DocumentosCajadbDataRow2 As DataRow
    Dim TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", InicioCarga.dbConnection)
    Dim TPagosdbDataset As New DataSet
    Dim TPagosdbDatatable As New DataTable
    Dim TPagosdbDataRow As DataRow
    Dim Dia1 As Date
    Dim Dia2 As Date
    ''' <summary>
    ''' Index of the next grid row to print. It persists between PrintPage calls, so each page
    ''' continues where the previous one stopped.
    ''' </summary>
    Dim linea As Integer
    Dim nroPagina As Integer = 1
    Dim RegPrecioTotal2 As Decimal
    Dim Compras As Decimal
    Dim Recargo As Decimal
    Dim Bonificacion As Decimal
    Dim DevEnv As Decimal
    Dim TotalVenta As Decimal
    Dim VueltoEfectivo As Decimal
    Dim NumTicket As String
    Dim Pago As Decimal
    Dim Vuelto As Decimal
    Dim ImpreEpson() As String
    Dim ImpreHasar() As String
    Dim ImpreNCR() As String
    Dim Puertos() As String
    Dim Velocidades() As Integer
    Dim TotalNeto As Decimal
    Dim TotalIVA As Decimal
    Dim CantArticulos As Single
    Dim PagoRows() As DataRow
    Dim DocRows() As DataRow
    Public Tpago() As Byte
    Public TpagoCadena() As String
    Public Pagos() As Decimal
    Public Saldos() As Decimal
    Public TotalVentas() As Decimal
    Public Ventas2() As Decimal
    Public FechaRegistro As Date
    Public CodTipopagos() As Integer
    Public Vueltos() As Decimal
    Public CodTipoFactura As Integer
    Dim SaldoClienteActual As String
    ''' <summary>
    ''' Price sum for the current page only. It is zeroed at every page break and at the end of the
    ''' listing.
    ''' </summary>
    Dim SubTotal As Decimal
    Dim Total As Decimal

    Private Sub RanquingCompras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' FillSchema adds a schema-only table to the DataSet, while the rows go into the separate
        ' DataTable that the combo binds to.
        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        Rubro.DataSource = RubrosdbDatatable
        Rubro.DisplayMember = "Rubro"
        Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Clearing the text after binding leaves the box empty instead of showing the first bound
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

        ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        ' Cargaropciones later clears and refills this same DataTable, so the Cajas list is
        ' reloaded along with it.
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

        ' Cargaropciones runs first, so the InicioCarga printer fields are current before Limpiar
        ' and CargarRanquing run.
        Cargaropciones()
        Limpiar()
        CargarRanquing()
    End Sub
    ''' <summary>
    ''' Copies this till's row of ConfigurationCaja into the InicioCarga printer fields. It then
    ''' fills ComboDoc with the document types for that printer kind and sets
    ''' InicioCarga.TipoDocImpreso from the selection. Each stage catches its own errors and shows
    ''' them in a message box, so the document stage still runs using whatever InicioCarga.Impresora
    ''' already holds.
    ''' </summary>
    Public Sub Cargaropciones()
        Try
            ' Fill appends rows, so the table is cleared first to keep a single row per till when
            ' this runs again.
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then

                ' Rows.Find needs a primary key, so NroCaja becomes the key right after the fill,
                ' and the current till is then looked up by InicioCarga.NroCaja.
                Dim columns(1) As DataColumn
                columns(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = columns
                With ConfiguracionCajadbDataTable.Rows

                    ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)
                End With

                ' If no row matches the till number, every InicioCarga printer field keeps its
                ' previous value.
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    ' A DBNull column falls back to 0, and NomDocImpreso falls back to "Ticket".
                    ' IIf evaluates both branches, which does no harm here because reading a
                    ' DBNull item does not throw.
                    InicioCarga.Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow("Impresora")), 0, ConfiguracionCajadbDataRow("Impresora"))
                    InicioCarga.Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow("Modelo")), 0, ConfiguracionCajadbDataRow("Modelo"))
                    InicioCarga.Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow("Puerto")), 0, ConfiguracionCajadbDataRow("Puerto"))
                    InicioCarga.Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow("Velocidad")), 0, ConfiguracionCajadbDataRow("Velocidad"))
                    InicioCarga.ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeTicket")), 0, ConfiguracionCajadbDataRow("ImprimeTicket"))
                    InicioCarga.ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeListado")), 0, ConfiguracionCajadbDataRow("ImprimeListado"))
                    InicioCarga.TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow("TipoDocImpreso"))
                    InicioCarga.NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("NomDocImpreso")), "Ticket", ConfiguracionCajadbDataRow("NomDocImpreso"))

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try
        'AQUI EMPIEZA A BUSCAR EL LISTADO DE DOCUMENTOS IMPRESOS
        Try

            ' Impresora chooses the list. Kinds 1 and 3 to 6 list the TipoDocumento values of the
            ' Documentos table, and kind 2 lists the FiscalPrinterLib.DocumentosFiscales enum
            ' values. Any other value leaves ComboDoc as it was.
            Select Case InicioCarga.Impresora
                Case 1
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)

                        ' The query selects a single column, so its caption is both the display
                        ' and the value member, and SelectedValue is the document type text
                        ' itself.
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        ComboDoc.ValueMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        ComboDoc.Text = ""
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                Case 2
                    ' The enum values are bound directly, so SelectedValue is an enum member,
                    ' which CInt further down turns into its numeric value.
                    ComboDoc.DataSource = [Enum].GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    ComboDoc.Text = ""

                Case 3, 4, 5, 6
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)

                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        ComboDoc.ValueMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                    Catch ex As Exception
                        MsgBox(ex.Message)

                    End Try

            End Select

            Try
                ' Reset first, so kinds not listed below, such as 5 and 6, end with 0. Kind 2
                ' stores the numeric enum value of the selection, while kinds 1, 3 and 4 store the
                ' position of the selected item in ComboDoc.
                InicioCarga.TipoDocImpreso = 0
                Select Case InicioCarga.Impresora
                    Case 0
                        InicioCarga.TipoDocImpreso = 0
                    Case 2
                        InicioCarga.TipoDocImpreso = CInt(ComboDoc.SelectedValue)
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
    ''' Rebuilds the grid's five named columns. Their DataPropertyName values tie them to the
    ''' Descripcion2, Codigo, Cantidad, Precio and Stock fields of whatever source is bound.
    ''' AutoGenerateColumns stays on, so any other source fields also appear. The final sort puts
    ''' the largest Cantidad first, which is the ranking order that CargarGrafico and
    ''' ImprimeArticulos read row by row.
    ''' </summary>
    Public Sub ConfigGrid()
        DataGridCompras.Columns.Clear()
        DataGridCompras.AutoGenerateColumns = True
        DataGridCompras.AutoResizeColumns()
        DataGridCompras.AutoResizeRows()
        DataGridCompras.ScrollBars = ScrollBars.Both
        DataGridCompras.Font = New Font("Microsof Sans Serif", 12)

        DataGridCompras.Font = New Font(CType(DataGridCompras.DefaultCellStyle.Font.Size, String), 12)
        ' Each earlier font assignment is overwritten here, so the grid ends up with the default
        ' cell font in bold.
        DataGridCompras.Font = New Font(DataGridCompras.DefaultCellStyle.Font, FontStyle.Bold)

        DataGridCompras.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridCompras.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
        ' The column is added under the key "Decripcion" and then renamed, so the print code finds
        ' it as Cells("Descripcion").
        DataGridCompras.Columns(0).Name = "Descripcion"
        DataGridCompras.Columns(0).DataPropertyName = "Descripcion2"
        DataGridCompras.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridCompras.Columns(0).Visible = True
        DataGridCompras.Columns(0).ReadOnly = False
        DataGridCompras.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        DataGridCompras.Columns.Add("Codigo", "Código")
        DataGridCompras.Columns("Codigo").Name = "Codigo"
        DataGridCompras.Columns("Codigo").DataPropertyName = "Codigo"
        DataGridCompras.Columns("Codigo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridCompras.Columns("Codigo").Visible = True
        DataGridCompras.Columns("Codigo").Width = 150
        DataGridCompras.Columns("Codigo").ReadOnly = False


        DataGridCompras.Columns.Add("Cantidad", "Cantidad Compras")
        DataGridCompras.Columns("Cantidad").Name = "Cantidad"
        DataGridCompras.Columns("Cantidad").DataPropertyName = "Cantidad"
        ' Three fixed decimals, for example 12.5 shows as 12.500.
        DataGridCompras.Columns("Cantidad").DefaultCellStyle.Format = "0.000"
        DataGridCompras.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridCompras.Columns("Cantidad").Width = 120
        DataGridCompras.Columns("Cantidad").Visible = True
        DataGridCompras.Columns("Cantidad").ReadOnly = False

        DataGridCompras.Columns.Add("Precio", "Compra " + InicioCarga.Divisa())
        DataGridCompras.Columns("Precio").Name = "Precio"
        DataGridCompras.Columns("Precio").DataPropertyName = "Precio"
        ' Currency format with InicioCarga.D appended as the precision. For example, if D holds
        ' "2", the format string is "C2".
        DataGridCompras.Columns("Precio").DefaultCellStyle.Format = "C" & InicioCarga.D
        DataGridCompras.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridCompras.Columns("Precio").Width = 120
        DataGridCompras.Columns("Precio").Visible = True
        DataGridCompras.Columns("Precio").ReadOnly = True


        DataGridCompras.Columns.Add("Stock", "Stock")
        DataGridCompras.Columns("Stock").Name = "Stock"
        DataGridCompras.Columns("Stock").DataPropertyName = "Stock"
        DataGridCompras.Columns("Stock").DefaultCellStyle.Format = "0.000"
        DataGridCompras.Columns("Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridCompras.Columns("Stock").Width = 120
        DataGridCompras.Columns("Stock").Visible = True
        DataGridCompras.Columns("Stock").ReadOnly = False

        ' Descending order by quantity makes row 0 the most purchased item. This is the order both
        ' the chart and the printed list depend on.
        DataGridCompras.Sort(DataGridCompras.Columns("Cantidad"), System.ComponentModel.ListSortDirection.Descending)


    End Sub
    Private Sub DataGridCompras_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridCompras.CellContentClick


    End Sub


    Private Sub DataGridCompras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridCompras.KeyDown


    End Sub

    ''' <summary>
    ''' ItemSel is shown with InicioCarga.Sel set to 9. When InicioCarga.Salida comes back true, the
    ''' chosen InicioCarga.NroItem becomes the Proveedor code, which ImprimeArticulos uses to print
    ''' the supplier block. Sel is cleared afterwards.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        InicioCarga.Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida Then
            Proveedor.Text = InicioCarga.NroItem
        End If
        InicioCarga.Sel = 0

    End Sub

    ''' <summary>
    ''' Same as Button1, except that Limpiar runs before the grid is reloaded.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Limpiar()
        CargarGrilla()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        CargarGrilla()
    End Sub

    Private Sub JrBtnNet17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Proveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub JrBtnNet14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Returns the business data through ByRef arguments, taken from the first ConfigComercio row
    ''' in RazonSocial order. It then looks up that row's CondIVA in IVAVendedor by Codigo to fill
    ''' Descripcion and CodImp. Any failure is caught and shown. Arguments already assigned keep
    ''' their new values, and the rest keep what the caller passed in. An empty ConfigComercio table
    ''' makes row4(0) throw, which ends up in the Catch.
    ''' </summary>
    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String,
                                           ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)

        Dim dbAdapter4 As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", InicioCarga.dbConnection)
        Dim row4() As DataRow
        Dim dbDataTable4 As New DataTable
        Try
            dbDataTable4.Clear()
            dbAdapter4.Fill(dbDataTable4)
            row4 = dbDataTable4.Select()
            If row4 IsNot Nothing Then
                ' These columns are assigned straight to String, so a DBNull value throws and
                ' stops the copy at that field. Only DigitosInicioCodLocal goes through ToString
                ' and tolerates nulls.
                Razonsocial = row4(0)("RazonSocial")
                Direccion = row4(0)("Direccion")
                Localidad = row4(0)("Localidad")
                Provincia = row4(0)("Provincia")
                CodPostal = row4(0)("CodPostal")
                Telefono = row4(0)("Telefono")
                CondIVA = row4(0)("CondIVA")
                NroDeCUIT = row4(0)("NroDeCUIT")
                NroIngresosBrutos = row4(0)("NroIngresosBrutos")
                Email = row4(0)("Email")
                Sucursal = row4(0)("Sucursal")
                DigitosInicioCodLocal = row4(0)("DigitosInicioCodLocal").ToString
                Dim dbAdapter4A As New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", InicioCarga.dbConnection)
                Dim rowIVA As DataRow
                Dim DBdatatable4A As New DataTable
                DBdatatable4A.Clear()
                dbAdapter4A.Fill(DBdatatable4A)
                Dim columns(1) As DataColumn
                columns(0) = DBdatatable4A.Columns("Codigo")
                DBdatatable4A.PrimaryKey = columns
                ' The key was set on Codigo just above, so Find returns the IVA row for the
                ' business's condition code, or Nothing when there is none.
                With DBdatatable4A.Rows
                    rowIVA = .Find(CondIVA)
                End With
                If Not IsNothing(rowIVA) Then
                    With rowIVA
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
    ''' Draws one page of the report for PrintDocument and is called once per PrintPage event. Every
    ''' page gets the logo, title, business and supplier header and the column headings. Grid rows
    ''' are then drawn from the field linea until the page is full or the grid ends. The routine
    ''' sets HasMorePages for the next page or the next copy and resets the shared counters when the
    ''' last copy is done.
    ''' </summary>
    Public Sub ImprimeArticulos(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim minimarg As Integer
        Dim fuenterec As New Font("arial", 10, FontStyle.Regular)
        Dim fontSmall As Font
        Dim hightpeq As Single
        Dim hightrec As Single
        Dim MC As Int32
        Dim mitad As Int32
        Dim MargenSuperior As Single
        Dim startx As Integer
        Dim starty As Single
        Dim blanco As String
        Dim separador As Integer
        Dim lineas_a_imprimir As Integer
        Dim mitad_de_hoja As Integer
        Dim LineasPorPagina As Integer

        MargenSuperior = e.MarginBounds.Top
        starty = e.MarginBounds.Left
        blanco = ""
        lineas_a_imprimir = 0
        Dim hojas As Integer = 1
        mitad_de_hoja = 0
        ' The configured font size in points serves both as the size of the row font and to lower
        ' the half-sheet threshold. For example, an 8 pt font allows half sheets only when there
        ' are at most 12 rows.
        minimarg = CInt(My.MySettings.Default.TamañoFuente.SizeInPoints)
        LineasPorPagina = 15



        lineas_a_imprimir = DataGridCompras.RowCount

        ' Chooses the rows per page (mitad_de_hoja). Landscape uses 18. Half sheet with few rows
        ' uses 9 and halves the page height through hojas = 2. Every other case uses 30.
        ' LineasPorPagina only shortens largo_hoja.
        If My.MySettings.Default.Apaisada = True Then
            mitad_de_hoja = 18
            LineasPorPagina = 50
        ElseIf My.MySettings.Default.MediaHoja = True Then
            If lineas_a_imprimir <= 20 - minimarg Then
                hojas = 2
                mitad_de_hoja = 9
                LineasPorPagina = 15
            Else
                mitad_de_hoja = 30
                LineasPorPagina = 50
            End If
        Else
            mitad_de_hoja = 30
            LineasPorPagina = 50
        End If
        startx = e.MarginBounds.Top
        Dim coun As Integer = 0
        Dim j As Boolean = False
        Dim Ancho_hojas As Int32 = CInt(e.PageSettings.Bounds.Width - 15)
        ' Bottom limit used for the footer bands and totals. For example, a page 850 high with
        ' hojas 1 and LineasPorPagina 50 gives 800. A half sheet with hojas 2 and 15 gives 410.
        Dim largo_hoja As Integer = CInt(e.PageSettings.Bounds.Height / hojas - LineasPorPagina)
        Dim brocha As New SolidBrush(Color.Black)
        fontSmall = New Font("arial", CInt(7), FontStyle.Regular)
        Dim fuenterecPeq As New Font("arial", minimarg, FontStyle.Regular)
        Dim fuenterecBoldpeq As New Font("arial", CInt(9), FontStyle.Bold)
        Dim fuenterecmediapeq As New Font("arial", CInt(10), FontStyle.Regular)
        Dim fuentetituloinformepeq As New Font("arial", CInt(20), FontStyle.Bold)
        hightpeq = fuenterecPeq.GetHeight(e.Graphics)
        hightrec = fuenterecBoldpeq.GetHeight(e.Graphics)
        MC = My.Settings.MC
        mitad = CInt(fuenterecPeq.SizeInPoints / 2)
        ' Pushes the Código, Stock, price and Cantidad columns to the right. For example, MC 2
        ' with an 8 pt font gives mitad 4 and separador 8, so Código starts at 368. MC also
        ' lengthens the description cut to 30 + MC characters.
        separador = MC * mitad
        Dim ancho_centro_hoja As Int32 = CInt(Ancho_hojas / 2)
        Try
            'AQUI EMPIEZA EL ENCABEZADO
            If coun = 0 Then
                'importar IMAGEN
                Dim img As Image = Nothing
                ' The logo is read from ImagenLogo.tmp in the application folder, but only when
                ' SeleccionLogo is on and the file exists. It is drawn 300 by 100, centred at the
                ' top of the page.
                If My.MySettings.Default.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") = True Then


                    img = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(img) Then

                        e.Graphics.DrawImage(img, CInt(ancho_centro_hoja - 150), 50, 300, 100)


                        If My.MySettings.Default.MarcadeAgua Then

                            Dim newIMageAttr As New System.Drawing.Imaging.ImageAttributes()
                            ' This matrix halves the alpha and adds 0.5 to each of red, green and
                            ' blue. A black pixel therefore prints as mid grey at half opacity,
                            ' which gives the faint watermark copy of the logo.
                            Dim CMatrix As New System.Drawing.Imaging.ColorMatrix(New Single()() _
                                                                                    {New Single() {1, 0, 0, 0, 0},
                                                                                     New Single() {0, 1, 0, 0, 0},
                                                                                     New Single() {0, 0, 1, 0, 0},
                                                                                     New Single() {0, 0, 0, 0.5, 0},
                                                                                     New Single() {0.5, 0.5, 0.5, 0, 0}})
                            newIMageAttr.SetColorMatrix(CMatrix, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Default)
                            Dim ImageWidth As Integer = img.Width
                            Dim ImageHeight As Integer = img.Height
                            Dim margenSup As Integer = CInt(e.PageBounds.Height / 6)
                            ' The watermark is stretched over the body of the page. It starts at x
                            ' 40 and at one sixth of the page height plus 150, and ends 250 above
                            ' largo_hoja.
                            e.Graphics.DrawImage(img, New Rectangle(40, margenSup + 150, Ancho_hojas - 75, largo_hoja - margenSup - 250), 0, 0, ImageWidth, ImageHeight,
                                                 GraphicsUnit.Pixel, newIMageAttr)
                        End If
                        ' Image.FromFile keeps the file locked until the image is disposed, so the
                        ' image is released as soon as it has been drawn.
                        img.Dispose()
                    End If
                ElseIf My.MySettings.Default.SeleccionLogo = False Then
                    'imprime el nombre del programa
                    If My.MySettings.Default.Logo <> "" And Not IsNothing(My.MySettings.Default.FuenteLogo) Then
                        Dim brocha3 As Brush = New SolidBrush(My.MySettings.Default.ColorLogoFore)
                        ' Centring is approximate: the text starts half its character count times
                        ' its point size left of the middle. For example, 10 characters at 20 pt
                        ' start 100 to the left.
                        e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, brocha3, ancho_centro_hoja - (My.MySettings.Default.Logo.Length) / 2 * My.MySettings.Default.FuenteLogo.SizeInPoints, 80)
                    Else
                        e.Graphics.DrawString(InicioCarga.NOMBREPrograma, fuenterec, brocha, ancho_centro_hoja - (InicioCarga.NOMBREPrograma.Length) / 2 * fuenterec.SizeInPoints, 100)
                        startx = CInt(startx + hightpeq)
                    End If
                End If

                Dim Titulo3 As String = "Ranquing Compras"
                ' Same estimate with a 3/8 factor. "Ranquing Compras" has 16 characters at 20 pt,
                ' which gives 120, so the title starts 120 left of the page middle, at y 250.
                Dim anchoName3 As Single = Titulo3.Length * fuentetituloinformepeq.SizeInPoints * 3 / 8
                e.Graphics.DrawString(Titulo3, fuentetituloinformepeq, Brushes.Black, (Ancho_hojas / 2) - anchoName3, 250)
                Dim Razonsocial As String = ""
                Dim Direccion As String = ""
                Dim Localidad As String = ""
                Dim Provincia As String = ""
                Dim CodPostal As String = ""
                Dim Telefono As String = ""
                Dim CondIVA As String = ""
                Dim NroDeCUIT As String = ""
                Dim NroIngresosBrutos As String = ""
                Dim Email As String = ""
                Dim Sucursal As String = ""
                Dim DigitosInicioCodLocal As String = ""
                Dim Descripcion As String = ""
                Dim CodImp As String = ""
                BuscarConfiguracionComercio(Razonsocial, Direccion, Localidad, Provincia, CodPostal, Telefono,
                                            CondIVA, NroDeCUIT, NroIngresosBrutos, Email, Sucursal, DigitosInicioCodLocal, Descripcion, CodImp)
                startx = 40
                ' From here ancho_centro_hoja is the left edge of the right-hand header column,
                ' 270 units in from the page width.
                ancho_centro_hoja = CInt(Ancho_hojas - 270)

                e.Graphics.DrawString("Compras Agrupadas N°:" & My.MySettings.Default.NCF & "-" & InicioCarga.NroCompra.ToString(), fuenterec, brocha, ancho_centro_hoja, startx)
                startx = CInt(startx + hightrec)
                e.Graphics.DrawString("Caja Nº " & InicioCarga.NroCaja.ToString & " Nro. Empleado: " & InicioCarga.NroCodVendedor.ToString, fuenterecmediapeq, brocha, ancho_centro_hoja, startx)
                startx = CInt(startx + hightrec)
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), fuenterecmediapeq, brocha, ancho_centro_hoja, startx)
                startx = CInt(startx + hightrec)
                e.Graphics.DrawString("Nro CUIT:" & NroDeCUIT, fuenterecBoldpeq, Brushes.Black, ancho_centro_hoja, startx)
                startx = CInt(startx + hightrec)
                e.Graphics.DrawString("Ing. Brutos:" & NroIngresosBrutos, fuenterecBoldpeq, Brushes.Black, ancho_centro_hoja, startx)
                startx = CInt(startx + hightrec)
                e.Graphics.DrawString("Cond. IVA:" & CondIVA & " " & Descripcion, fuenterecBoldpeq, Brushes.Black, ancho_centro_hoja, startx)
                startx = CInt(startx + hightrec)
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, fuenterecBoldpeq, Brushes.Black, ancho_centro_hoja, startx)
                ' The left-hand business block starts at y 60, a little lower than the right-hand
                ' column, which started at 40.
                startx = 40
                startx = 60
                e.Graphics.DrawString(Razonsocial, fuenterecBoldpeq, Brushes.Black, 35, startx)
                startx = CInt(startx + hightrec)
                e.Graphics.DrawString(Direccion, fuenterecBoldpeq, Brushes.Black, 35, startx)
                startx = CInt(startx + hightrec)
                e.Graphics.DrawString("(" & CodPostal & ") " & Localidad & " " & Provincia, fuenterecBoldpeq, Brushes.Black, 35, startx)
                startx = CInt(startx + hightrec)
                e.Graphics.DrawString("Tél: " & Telefono, fuenterecBoldpeq, Brushes.Black, 35, startx)
                startx = CInt(startx + hightrec)
                e.Graphics.DrawString("Email: " & Email, fuenterecBoldpeq, Brushes.Black, 35, startx)
                ' When MatrizPuntosInforme is off, boxes frame the header (y 20 to 170), the
                ' supplier area (170 to 230) and the area from 230 to 290. A light blue band from
                ' 290 to 310 holds the column headings drawn at y 295. Three bands ending 10 above
                ' largo_hoja hold the footer totals.
                If My.MySettings.Default.MatrizPuntosInforme = False Then

                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, Ancho_hojas - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, Ancho_hojas - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, Ancho_hojas - 40, 60)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, Ancho_hojas - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, Ancho_hojas - 40, 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, largo_hoja - 70, Ancho_hojas - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, largo_hoja - 70, Ancho_hojas - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, largo_hoja - 50, Ancho_hojas - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, largo_hoja - 30, Ancho_hojas - 40, 20)
                End If


                'INSERTAR LOS DATOS DEL PROVEEDOR

                Dim Domicilio As String = ""
                Dim CondicionIVA As String = ""
                Dim NroCUIT As String = ""
                Dim SaldoActual As String = ""
                Dim FechaSaldoActual As String = ""
                Dim Observaciones As String = ""
                Dim CondIVANom As String = ""
                ' Val gives 0 for an empty or non-numeric code, and in that case the supplier
                ' block is skipped. BuscarProveedor reuses the Localidad, Provincia, Telefono,
                ' Email and CodImp locals, overwriting the business values that were already
                ' drawn. The name and contact come back in blanco.
                If Val(Proveedor.Text) > 0 Then
                    BuscarProveedor(Val(Proveedor.Text), blanco, Domicilio, Localidad, Provincia, Telefono, CondicionIVA, NroCUIT, Email, SaldoActual, FechaSaldoActual, Observaciones, CondIVANom, CodImp)
                    startx = 175

                    e.Graphics.DrawString("Proveedor: " & Proveedor.Text & " " & blanco, fuenterecmediapeq, brocha, 35, startx)
                    startx = CInt(startx + hightrec)
                    e.Graphics.DrawString(My.MySettings.Default.IT & ": " & NroCUIT & "  Cond. " & My.MySettings.Default.IVA & ": " & CondIVANom, fuenterecmediapeq, brocha, 35, startx)
                    startx = CInt(startx + hightrec)
                    e.Graphics.DrawString("Domicilio: " & Domicilio & "  Localidad: " & Localidad & " Provincia: " & Provincia, fuenterecmediapeq, brocha, 35, startx)
                    startx = CInt(startx + hightrec)

                    startx = CInt(startx + hightrec)

                    startx = CInt(startx + hightrec)

                End If

                ' Provisional value. The row loop below decides whether another page follows.
                e.HasMorePages = False


                startx = CInt(175 + 5 * hightrec)

                e.Graphics.DrawString("Dranorex.com.ar", fontSmall, brocha, Ancho_hojas - 150, largo_hoja - 10)

                startx = 295

                '*****************************************AQUI EMPIEZA LO QUE VIENE SIENDO EL LISTADO****************************************************
                e.Graphics.DrawString("Descripción", fuenterec, Brushes.Black, 35, startx)
                e.Graphics.DrawString("Código", fuenterec, Brushes.Black, CInt(360 + separador), startx)
                e.Graphics.DrawString("Stock", fuenterec, Brushes.Black, CInt(500 + separador), startx)
                e.Graphics.DrawString("Compra " + InicioCarga.Divisa, fuenterec, Brushes.Black, CInt(560 + separador), startx)
                e.Graphics.DrawString("Cantidad", fuenterec, Brushes.Black, CInt(700 + separador), startx)

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            Dim cantidadsubtotal As Decimal = 0
            ' Rows start at y 315, just below the heading band.
            startx = 315
            ' The counter is set back to linea on every pass, so the row drawn is always the one
            ' indexed by the field linea, continuing from the previous page. The loop ends through
            ' one of the two Exit For branches.
            For LineasTotal As Long = linea To lineas_a_imprimir - 1
                LineasTotal = linea
                If My.MySettings.Default.MatrizPuntosInforme = False Then

                    e.Graphics.DrawRectangle(Pens.Black, 20, startx, Ancho_hojas - 40, Math.Round(CDec(hightpeq), 0))
                End If
                e.Graphics.DrawString(Mid(DataGridCompras.Rows(LineasTotal).Cells("Descripcion").Value.ToString, 1, 30 + MC), fuenterecmediapeq, Brushes.Black, 35, startx)
                e.Graphics.DrawString(Mid(DataGridCompras.Rows(LineasTotal).Cells("codigo").Value.ToString, 1, 20), fuenterecmediapeq, Brushes.Black, CInt(360 + separador), startx)
                e.Graphics.DrawString(Format(DataGridCompras.Rows(LineasTotal).Cells("Stock").Value, "0.#"), fuenterecmediapeq, Brushes.Black, CInt(500 + separador), startx)
                e.Graphics.DrawString(Format(DataGridCompras.Rows(LineasTotal).Cells("Precio").Value, "C" & InicioCarga.D), fuenterecmediapeq, Brushes.Black, CInt(560 + separador), startx)
                e.Graphics.DrawString(Format(DataGridCompras.Rows(LineasTotal).Cells("Cantidad").Value, "0.#"), fuenterecmediapeq, Brushes.Black, CInt(700 + separador), startx)


                ' Preciototal and Cantidad accumulate over the whole copy for the grand totals.
                ' SubTotal and the local cantidadsubtotal cover only this page. Each row adds its
                ' Precio cell as shown, without weighting it by quantity.
                Preciototal = Preciototal + DataGridCompras.Rows(LineasTotal).Cells("Precio").Value
                Cantidad = Cantidad + DataGridCompras.Rows(LineasTotal).Cells("Cantidad").Value
                cantidadsubtotal = cantidadsubtotal + DataGridCompras.Rows(LineasTotal).Cells("Cantidad").Value
                SubTotal = SubTotal + DataGridCompras.Rows(LineasTotal).Cells("Precio").Value
                coun = coun + 1
                startx = CInt(startx + hightpeq)
                linea = linea + 1
                j = False
                ' A page break happens when y comes within 90 of largo_hoja or the page's row
                ' count reaches mitad_de_hoja, but only while rows remain, so the last page never
                ' says "Sigue en Pagina". For example, with 18 rows per page and 40 rows in all,
                ' page 1 prints rows 0 to 17, page 2 prints 18 to 35, and page 3 prints 36 to 39
                ' and ends.
                If (startx >= CInt(largo_hoja - 90) Or coun >= mitad_de_hoja) And linea < lineas_a_imprimir Then
                    coun = 0
                    nroPagina = nroPagina + 1
                    e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & InicioCarga.D), fuenterec, Brushes.Black, CInt(Ancho_hojas - 200), CInt(largo_hoja - 70))
                    e.Graphics.DrawString("Total: " & Format(Preciototal, "C" & InicioCarga.D), fuenterec, Brushes.Black, CInt(Ancho_hojas - 200), CInt(largo_hoja - 47))
                    e.Graphics.DrawString("Cantidad: " & Format(Cantidad, "0.#"), fuenterec, Brushes.Black, CInt(Ancho_hojas - 400), CInt(largo_hoja - 47))
                    e.Graphics.DrawString("SubTotal Cantidad: " & Format(cantidadsubtotal, "0.#"), fuenterec, Brushes.Black, CInt(Ancho_hojas - 400), CInt(largo_hoja - 70))
                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina & "...", fuenterec, brocha, CInt(Ancho_hojas - 200), CInt(largo_hoja - 27))
                    SubTotal = 0
                    startx = 0
                    ' PrintDocument raises PrintPage again, and the next call resumes at linea
                    ' with the page number already advanced.
                    e.HasMorePages = True
                    Exit For
                ElseIf linea >= lineas_a_imprimir Then
                    'Imprimir Pie de pagina
                    e.HasMorePages = False
                    linea = 0
                    e.Graphics.DrawString("SubTotal: " & Format(SubTotal, "C" & InicioCarga.D), fuenterec, Brushes.Black, CInt(Ancho_hojas - 200), CInt(largo_hoja - 70))
                    e.Graphics.DrawString("Total: " & Format(Preciototal, "C" & InicioCarga.D), fuenterec, Brushes.Black, CInt(Ancho_hojas - 200), CInt(largo_hoja - 47))
                    e.Graphics.DrawString("Cantidad: " & Format(Cantidad, "0.#"), fuenterec, Brushes.Black, CInt(Ancho_hojas - 400), CInt(largo_hoja - 47))
                    e.Graphics.DrawString("SubTotal Cantidad: " & Format(cantidadsubtotal, "0.#"), fuenterec, Brushes.Black, CInt(Ancho_hojas - 400), CInt(largo_hoja - 70))
                    Preciototal = 0

                    nroPagina = 1
                    SubTotal = 0
                    Cantidad = 0
                    Exit For

                End If
            Next
            ' Copies are produced by running the whole listing again. With Copies 2, finishing
            ' copy 1 raises copias to 2, sets linea to 0 and asks for another page. Finishing copy
            ' 2 ends the job and puts copias back to 1.
            If linea >= lineas_a_imprimir And copias < ImprimirArticulos.PrinterSettings.Copies Then
                copias = copias + 1


                nroPagina = 1
                linea = 0
                Total = 0
                SubTotal = 0
                e.HasMorePages = True
            ElseIf linea >= lineas_a_imprimir Then
                e.HasMorePages = False
                nroPagina = 1
                linea = 0
                Total = 0
                SubTotal = 0
                copias = 1
            End If


        Catch ex As Exception
            ' Any drawing error resets all paging state, so the next print job starts again from
            ' row 0, page 1 and copy 1.
            linea = 0
            nroPagina = 1
            copias = 1
            Preciototal = 0
            Cantidad = 0
            SubTotal = 0
            MsgBox(ex.Message)
        End Try
        ' The fonts and the brush are created on every call, so they are released at the end of
        ' each page.
        fuenterec.Dispose()
        fontSmall.Dispose()
        fuenterecPeq.Dispose()
        fuenterecBoldpeq.Dispose()
        fuenterecmediapeq.Dispose()
        fuentetituloinformepeq.Dispose()
        brocha.Dispose()
    End Sub
    ''' <summary>
    ''' Loads the Proveedores table keyed on Codigo and finds the given code, returning the results
    ''' through ByRef arguments. NOMBREprograma receives the name and contact joined by a space.
    ''' When the code is not found, every argument keeps its incoming value. The supplier's CondIVA
    ''' code is then looked up in IVAVendedor to fill Descripcion and CodImp, which ImprimeArticulos
    ''' prints as the IVA condition name.
    ''' </summary>
    Public Sub BuscarProveedor(ByVal Codigo As Integer, ByRef NOMBREprograma As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String,
                               ByRef Email As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)

        Dim dbAdapter3 As New OleDbDataAdapter("Select * from Proveedores order by codigo", InicioCarga.dbConnection)
        Dim rowProvee As DataRow
        Dim dbDataTable3 As New DataTable
        Try
            dbDataTable3.Clear()
            dbAdapter3.Fill(dbDataTable3)
            Dim columns(1) As DataColumn
            columns(0) = dbDataTable3.Columns("Codigo")
            dbDataTable3.PrimaryKey = columns
            With dbDataTable3.Rows

                rowProvee = .Find(Codigo)
            End With


            If rowProvee IsNot Nothing Then
                ' As with the business data, a DBNull in any column that is assigned directly
                ' throws and sends control to the Catch, leaving the remaining arguments
                ' unchanged.
                NOMBREprograma = rowProvee("Denominacion") + " " + rowProvee("NombreContacto")
                Domicilio = rowProvee("Domicilio")
                Localidad = rowProvee("Localidad")
                Provincia = rowProvee("Provincia")
                Telefono = rowProvee("Telefono")
                CondicionIVA = rowProvee("CondIVA")

                NroCUIT = rowProvee("NroDeCUIT")
                Saldo = rowProvee("Saldo").ToString
                FechaSaldo = rowProvee("FechaSaldo").ToString
                Email = rowProvee("Email")
                Observaciones = rowProvee("Observaciones")
                Dim dbAdapter3A As New OleDbDataAdapter("Select * from IVAVendedor order by codigo", InicioCarga.dbConnection)
                Dim rowIVA As DataRow
                Dim DBdatatable3A As New DataTable
                DBdatatable3A.Clear()
                dbAdapter3A.Fill(DBdatatable3A)
                Dim columnsIVA(1) As DataColumn
                columnsIVA(0) = DBdatatable3A.Columns("Codigo")
                DBdatatable3A.PrimaryKey = columnsIVA
                With DBdatatable3A.Rows
                    rowIVA = .Find(CondicionIVA)
                End With
                If Not IsNothing(rowIVA) Then
                    With rowIVA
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


    ''' <summary>
    ''' The dialog edits the same PrinterSettings object that ImprimirArticulos uses. On OK, the
    ''' chosen settings are copied back, the chart is captured, and the document prints, raising
    ''' PrintPage once per page.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim result As DialogResult

        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirArticulos
        PrintDialog1.PrinterSettings = ImprimirArticulos.PrinterSettings
        ImprimirArticulos.DefaultPageSettings.Landscape = True
        ImprimirArticulos.PrinterSettings.PrinterName = My.MySettings.Default.Impresora

        result = PrintDialog1.ShowDialog()


        If result = DialogResult.OK Then
            linea_producto = 0
            pagina = 1

            ImprimirArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            copiarGrafico()
            ' Landscape is set again after the dialog's settings are applied, so the page stays
            ' landscape whatever the dialog returned.
            ImprimirArticulos.DefaultPageSettings.Landscape = True
            ImprimirArticulos.Print()

        End If
    End Sub

    Private Sub ImprimirArticulos_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirArticulos.PrintPage
        ImprimeArticulos(e) 'Listado general que toma todos los productos

    End Sub
    ''' <summary>
    ''' Rebuilds the chart from scratch on each call. It plots one point per top grid row, with
    ''' Cantidad as the Y value and Codigo as the axis label, up to the smaller of serie.Value and
    ''' Totalregistros. For example, serie set to 10 with 6 records gives 6 points.
    ''' </summary>
    Public Sub CargarGrafico()


        Chart1.ChartAreas.Clear()
        Chart1.Series.Clear()
        Chart1.Titles.Clear()

        Chart1.ChartAreas.Add(0)

        Chart1.Series.Add(0)

        Chart1.Titles.Add("Ranquing de Compras")
        Chart1.Titles(0).Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        ' This custom property draws the series' bars with a cylinder style.
        Chart1.Series(0).SetCustomProperty("DrawingStyle", "CYlinder")

        Dim cur As Short

        Totalregistros = dbDataTable.Rows.Count
        For cur = 0 To CShort(serie.Value - 1)
            If cur < Totalregistros Then
                ' The point is added with a placeholder Y equal to its index and then overwritten.
                ' Because points are added in order from 0, Points(cur) is the point just added.
                Chart1.Series(0).Points.Add(New Double() {cur})
                Chart1.Series(0).Points(cur).YValues = New Double() {(DataGridCompras.Rows(cur).Cells("Cantidad").Value)}
                Chart1.Series(0).Points(cur).AxisLabel = DataGridCompras.Rows(cur).Cells("codigo").Value
                Chart1.Series(0).Points(cur).Label = DataGridCompras.Rows(cur).Cells("Cantidad").Value
            End If
        Next cur

    End Sub

    ''' <summary>
    ''' Each change of the spin value redraws the chart with the new number of points.
    ''' </summary>
    Private Sub serie_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles serie.ValueChanged
        CargarGrafico()

    End Sub
    ''' <summary>
    ''' Finds the Codigo of the section typed in the Seccion combo, comparing names without regard
    ''' to case against a fresh load of Secciones. For example, "bebidas" matches "BEBIDAS". An
    ''' empty box or no match gives an empty string. A database error jumps to L0 and only shows a
    ''' message.
    ''' </summary>
    Public Sub CargaCodSecciones()
        On Error GoTo L0
        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If
        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
        For x As Long = 0 To SelSeccionesdbDatatable.Rows.Count - 1
            With SelSeccionesdbDatatable.Rows
                If UCase(SelSeccionesdbDatatable.Rows(x).Item("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(x).Item("Codigo").ToString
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
    ''' Copies the chart's pixels from the screen into a bitmap stored in the img field. Screen
    ''' coordinates are built from the Principal and form locations plus the chart offset, with
    ''' fixed adjustments of 15 and 85, and 20 more when maximized. The capture holds whatever is
    ''' displayed at that spot, so the chart must be visible and uncovered.
    ''' </summary>
    Public Sub copiarGrafico()
        Dim formGraphics As Graphics = Me.CreateGraphics()
        ' The form's Graphics only supplies the bitmap's resolution, so it is disposed immediately
        ' after.
        Dim img As New Bitmap(Chart1.Size.Width, Chart1.Size.Height, formGraphics)
        formGraphics.Dispose()
        Dim g As Graphics = Graphics.FromImage(img)
        g.CopyFromScreen(Principal.Location.X + Me.Location.X + Chart1.Location.X + 15, Principal.Location.Y + Me.Location.Y + Chart1.Location.Y + 85 + IIf(Me.WindowState = FormWindowState.Maximized, 20, 0), 0, 0, Chart1.Size)
        g.Dispose()
        If Me.img IsNot Nothing Then Me.img.Dispose()
        Me.img = img
    End Sub

    ''' <summary>
    ''' The preview uses the same ImprimirArticulos document and the configured default printer in
    ''' landscape, so the preview pages match what Button6 prints.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            linea_actual = 0
            pagina = 1
            copiarGrafico()
            ImprimirArticulos.PrinterSettings.PrinterName = My.MySettings.Default.Impresora

            PrintPreviewDialog1.Document = ImprimirArticulos
            ImprimirArticulos.DefaultPageSettings.Landscape = True


            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same picker pattern as Button7, with InicioCarga.Sel set to 4, and the chosen code goes into
    ''' Clientes.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        InicioCarga.Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida Then
            Clientes.Text = InicioCarga.NroItem
        End If
    End Sub

    ''' <summary>
    ''' Same picker pattern, with InicioCarga.Sel set to 2, and the chosen code goes into
    ''' Vendedores.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        InicioCarga.Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If InicioCarga.Salida Then
            Vendedores.Text = InicioCarga.NroItem
        End If
    End Sub

    ''' <summary>
    ''' The grid is passed as displayed, so the export follows the current ranking order and
    ''' columns.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        InicioCarga.GenerarExcel(DataGridCompras)
    End Sub
End Class
