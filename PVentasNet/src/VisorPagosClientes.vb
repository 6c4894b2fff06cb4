''' <summary>
''' Lists the customer payments stored in PagosDeudasClientes inside a date-and-time window,
''' optionally for one customer code, and shows their count and their sum; it can also export them
''' or print a current-account statement. Every query takes the start from the date of Fecha1 and
''' the time of Hora1, and the end from the date of Fecha2 and the time of Hora2. Printing goes from
''' Button3 to Visualiza, then to the preview dialog, whose PrintPage event calls ImprimeABCX once
''' per page. Between those calls the fields linea, nroPagina, copias and TotalNeto hold the print
''' position and the running balance. ImprimeABCX merges current-account sales from Pagos with
''' payments through a UNION and fills its header from BuscarConfiguracionComercio, BuscarCliente
''' and SaldoCliente. Button6 runs a variant of the same UNION for the spreadsheet export.
''' </summary>
Public Class VisorPagosClientes
    ''' <summary>
    ''' ImprimeABCX sets this to 40 before it uses it, so the configured value only matters up to
    ''' the first printed page.
    ''' </summary>
    Dim MC As Integer = My.MySettings.Default.MC
    ReadOnly vali As New Validar
    '-----------------------------------------------------------------------------------
    ReadOnly Tpago(2) As Byte
    ReadOnly TpagoCadena(2) As String
    ReadOnly Pagos(2) As Decimal
    ReadOnly Saldos(2) As Decimal
    '------------------------------------------------------------------------------------
    'Table Pagos
    ReadOnly dbAdapter As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Target of the Button6 export query. It is cleared before each fill so rows from an earlier
    ''' export do not stay in it.
    ''' </summary>
    ReadOnly dbDataset As New DataSet
    ReadOnly dbDatatable As New DataTable
    ReadOnly dbDataRow As DataRow
    '---------------------------------------------------------
    ReadOnly DeudasClientesdbAdapter As New OleDb.OleDbDataAdapter
    ReadOnly DeudasClientesdbDataset As New DataSet
    ''' <summary>
    ''' Holds the merged rows of sales and payments for the statement. ImprimeABCX refills it on
    ''' every page and reads it from row linea onward.
    ''' </summary>
    ReadOnly DeudasClientesdbDatatable As New DataTable
    ReadOnly DeudasClientesdbDataRow As DataRow
    ReadOnly PagosDeudasClientesdbAdapter As New OleDb.OleDbDataAdapter
    ReadOnly PagosDeudasClientesdbDataset As New DataSet
    ''' <summary>
    ''' Bound to grdDataGrid by CargarGrilla. Button2 reads its FechaPago column through the grid's
    ''' current row.
    ''' </summary>
    ReadOnly PagosDeudasClientesdbDatatable As New DataTable
    ReadOnly PagosDeudasClientesdbDataRow As DataRow
    '--------------------------------------------------------------------------------------------------------------------------------
    '---------------------------------------------------------
    ReadOnly SumaDeudasClientesdbAdapter As New OleDb.OleDbDataAdapter
    ReadOnly SumaDeudasClientesdbDataset As New DataSet
    ''' <summary>
    ''' Receives the single-row result of the SUM query in CargarGrilla.
    ''' </summary>
    ReadOnly SumaDeudasClientesdbDatatable As New DataTable
    ReadOnly SumaDeudasClientesdbDataRow As DataRow
    ''' <summary>
    ''' Reused by CargarGrilla: it first holds the number of grid rows and then the sum of the
    ''' payments.
    ''' </summary>
    Dim Total As Decimal
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    '-----------------------Para Busqueda de DESCRIPCION-----------------------------------
    ReadOnly ClientesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Clientes order by codigo", InicioCarga.dbConnection)
    ReadOnly ClientesdbDataset As New DataSet
    ReadOnly ClientesdbDatatable As New DataTable
    Dim ClientesdbDataRow As DataRow
    '-----------------------------------------------------------------------------------------------------------------------------------------
    ReadOnly CajadbAdapter As New OleDb.OleDbDataAdapter("Select * from Caja where NroCaja=" & InicioCarga.NroCaja & " order by nroorden, fecha", InicioCarga.dbConnection)
    ReadOnly CajadbDataset As New DataSet
    ReadOnly CajadbDatatable As New DataTable
    ReadOnly CajadbDataRow As DataRow
    '-------------------------------------------------------------------------------------------------------
    ReadOnly ArticulosdbAdapter As New OleDb.OleDbDataAdapter("Select * from Articulos order by codbarras", InicioCarga.dbConnection)
    ReadOnly ArticulosdbDataset As New DataSet
    ReadOnly ArticulosdbDatatable As New DataTable
    ReadOnly ArticulosdbDataRow As DataRow
    '------------------------------------------------------------------------------------------------
    ReadOnly ConfigComerciodbAdapter As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", InicioCarga.dbConnection)
    ReadOnly ConfigComerciodbDataset As New DataSet
    ReadOnly ConfigComerciodbDatatable As New DataTable
    ReadOnly ConfigComerciodbDataRow As DataRow
    '----------------------------------------------------------------------------------------------------------------------
    ReadOnly ConfiguracionCajadbAdapter As New OleDb.OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)
    ReadOnly ConfiguracionCajadbDataset As New DataSet
    ReadOnly ConfiguracionCajadbDataTable As New DataTable
    ReadOnly ConfiguracionCajadbDataRow As DataRow
    '--------------------------------------------------------------------------------------------------------------------------
    ReadOnly DocumentosCajadbAdapter As New OleDb.OleDbDataAdapter("select TipoDocumento, CodImpresion from Documentos", InicioCarga.dbConnection)
    ReadOnly DocumentosCajadbDataSet As New DataSet
    ReadOnly DocumentosCajadbDataTable As New DataTable
    ReadOnly DocumentosCajadbDataRow As DataRow
    '----------------------------------------------------------
    ReadOnly DocumentosCajadbAdapter2 As New OleDb.OleDbDataAdapter("select * from Documentos", InicioCarga.dbConnection)
    ReadOnly DocumentosCajadbDataSet2 As New DataSet
    ReadOnly DocumentosCajadbDataTable2 As New DataTable
    ReadOnly DocumentosCajadbDataRow2 As DataRow
    '-----------------------------
    ReadOnly CommandSQL As OleDb.OleDbCommand
    ''' <summary>
    ''' Index of the next row of DeudasClientesdbDatatable to print. It survives between PrintPage
    ''' calls, so each page resumes where the previous one stopped.
    ''' </summary>
    Dim linea As Integer = 0
    ''' <summary>
    ''' Copy number printed in the header. The last page sets it back to 1.
    ''' </summary>
    Dim copias As Integer = 1
    ''' <summary>
    ''' Page number printed in the header and in the "Sigue en Pagina" note. It is raised after each
    ''' page that has more rows to follow.
    ''' </summary>
    Dim nroPagina As Integer = 1
    ReadOnly RegPrecioTotal2 As Decimal = 0
    ReadOnly Recargo As Decimal = 0
    ReadOnly Bonificacion As Decimal = 0
    ReadOnly DevEnv As Decimal = 0
    ReadOnly Vuelto As Decimal = 0
    ReadOnly VueltoEfectivo As Decimal = 0
    ReadOnly NumTicket As String = ""
    ''' <summary>
    ''' Element 0 of this array and of the next four is an empty string or 0.
    ''' </summary>
    ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}
    ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}
    ''' <summary>
    ''' Running account balance for the sale rows of the statement. Sale rows add to it, and payment
    ''' rows replace it with their stored final balance.
    ''' </summary>
    Dim TotalNeto As Decimal = 0
    Dim TotalIVA As Decimal = 0
    ReadOnly SaldoFinal As String = ""
    ReadOnly PagoRows() As DataRow
    Dim DocRows() As DataRow
    ReadOnly CodTipoFactura As Integer
    'AQUI COMIENZAN LOS DECLARE PARA ELTICKET
    ReadOnly PagosdbAdapter As New OleDb.OleDbDataAdapter("Select Pagos.*, TiposDePagos.TiposDePago from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "# order by Fecha, CodVenta", InicioCarga.dbConnection)
    ReadOnly PagosdbDataset As New DataSet
    ReadOnly PagosdbDatatable As New DataTable
    ReadOnly PagosdbDataRow As DataRow
    '-------------------------------------------------------------------------
    ReadOnly PagosdbAdapter2 As New OleDb.OleDbDataAdapter("Select Pagos.*, TiposDePagos.TiposDePago from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) order by Fecha, CodVenta", InicioCarga.dbConnection)
    ReadOnly PagosdbDataset2 As New DataSet
    ReadOnly PagosdbDatatable2 As New DataTable
    ReadOnly PagosdbDataRow2 As DataRow
    '-------------------------------------------------------------------------------
    ReadOnly HistoricodbAdapter As New OleDb.OleDbDataAdapter("select * from Historico", InicioCarga.dbConnection)
    ReadOnly HistoricodbDataset As New DataSet
    ReadOnly HistoricodbDatatable As New DataTable
    '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    Private Sub VisorPagosClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The values are taken straight from today's date, so no text is parsed with the
        ' current culture. Only the time part of Hora1 and Hora2 reaches the queries.
        Hora1.Value = Now.Date
        ' 23:59:59 with an inclusive upper bound keeps every payment of the day in the first load.
        Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
        ' The grid is loaded before the form is first shown. CargarGrilla also sets the
        ' InicioCarga cursor state and then calls MOk.
        CargarGrilla()
        InicioCarga.CambiarCursor()
    End Sub
    Public Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CargarGrilla()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Resets the filter to the whole of today and to all customers, then reloads.
        Hora1.Value = Now.Date
        Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
        Fecha1.Value = Now.Date
        Fecha2.Value = Now.Date
        Clientes.Text = ""
        CargarGrilla()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Close()
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Sel is set on the shared InicioCarga before the picker opens. ItemSel returns the chosen
        ' code through InicioCarga.NroItem and reports a confirmed choice with Salida.
        InicioCarga.Sel = 4
        ItemSel.ShowDialog()
        ' Disposing the default instance makes the next ShowDialog create a fresh one.
        ItemSel.Dispose()
        ' When Salida is not True the customer box keeps its previous text.
        If InicioCarga.Salida = True Then Clientes.Text = InicioCarga.NroItem
    End Sub
    ''' <summary>
    ''' Fills the grid with the payments in the selected window and puts the number of rows and the
    ''' sum of Pago on the two labels. Button1, Button2, Button4 and Load call it.
    ''' </summary>
    Public Sub CargarGrilla()
        InicioCarga.CambiarCursor()
        ' Cadena is shared with ImprimeABCX and Button6, which overwrite it, so it is rebuilt here
        ' on each call. An empty box adds no customer filter. Val reads the leading digits, so
        ' "12a" filters CodCliente = 12 and "abc" filters CodCliente = 0.
        InicioCarga.Cadena = CStr(IIf(Clientes.Text = "", "", " and CodCliente = " & Val(Clientes.Text) & ""))
        Dim CommandSQL As OleDb.OleDbCommand
        '***********************************************************************************************************************************************
        CommandSQL = New OleDb.OleDbCommand("Select Clientes.Nombre, PagosDeudasClientes.* from PagosDeudasClientes inner join clientes on ( clientes.codigo=pagosdeudasclientes.Codcliente) where (FechaPago >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (FechaPago <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & InicioCarga.Cadena & " " & " order by FechaPago desc", InicioCarga.dbConnection)
        ' Without the Clear, Fill would add to or merge with the rows of the previous search.
        PagosDeudasClientesdbDatatable.Clear()
        PagosDeudasClientesdbAdapter.SelectCommand = CommandSQL
        ' The schema goes into PagosDeudasClientesdbDataset, while the rows go into the separate
        ' PagosDeudasClientesdbDatatable that the grid shows.
        PagosDeudasClientesdbAdapter.FillSchema(PagosDeudasClientesdbDataset, SchemaType.Source, "PagosDeudasClientes")
        PagosDeudasClientesdbAdapter.Fill(PagosDeudasClientesdbDatatable)
        grdDataGrid.DataSource = PagosDeudasClientesdbDatatable
        grdDataGrid.Focus()
        Total = 0
        Total = CDec(PagosDeudasClientesdbDatatable.Rows.Count)
        JrBtnNet2.Texto = "Pagos: " & Format(Total, "0")
        ' Uses the same window and customer filter as the grid query but has no join to Clientes.
        ' A payment whose customer code has no Clientes row is summed here but not listed in the
        ' grid.
        CommandSQL = New OleDb.OleDbCommand("Select sum(PagosDeudasClientes.pago) as Total from PagosDeudasClientes where (PagosDeudasClientes.FechaPago >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (PagosDeudasClientes.FechaPago <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & InicioCarga.Cadena & "", InicioCarga.dbConnection)
        SumaDeudasClientesdbDatatable.Clear()
        SumaDeudasClientesdbAdapter.SelectCommand = CommandSQL
        SumaDeudasClientesdbAdapter.Fill(SumaDeudasClientesdbDatatable)
        Total = 0
        ' SUM over no rows still returns one row whose Total is null, so Total stays 0 and the
        ' label shows a zero amount.
        If Not (IsDBNull(SumaDeudasClientesdbDatatable.Rows(0)("Total"))) Then Total = CDec(SumaDeudasClientesdbDatatable.Rows(0)("Total"))
        ' "C" plus InicioCarga.D is a currency format with D decimals, so D = 2 prints 1234.5 as a
        ' currency value with two decimals.
        JRBtnNet6.Texto = "Pagos: " & Format(Total, "C" & InicioCarga.D)
        InicioCarga.MOk()
    End Sub
    Private Sub VisorPagosClientes_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        InicioCarga.MOk()
    End Sub
    Private Sub ExportarAExcel_Click(sender As Object, e As EventArgs) Handles ExportarAExcel.Click
        ' Exports whatever the grid currently shows.
        InicioCarga.GenerarExcel(grdDataGrid)
    End Sub
    '**************************************************************************************************************************************************************************
    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim dbAdapter As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", InicioCarga.dbConnection)
        Dim dbRows() As DataRow
        Dim dbDataset As New DataSet
        Dim dbDatatable As New DataTable
        Try
            dbDatatable.Clear()
            dbAdapter.Fill(dbDatatable)
            dbRows = dbDatatable.Select()
            ' Select() returns an array even when the table is empty, so this test passes. With no
            ' rows, dbRows(0) then throws and the Catch shows both messages.
            If dbRows IsNot Nothing Then
                ' These fields are assigned without ToString, so a null in any of them throws.
                ' Fields assigned before it keep their new values. DigitosInicioCodLocal uses
                ' ToString, so a null there becomes an empty string.
                Razonsocial = dbRows(0)("RazonSocial")
                Direccion = dbRows(0)("Direccion")
                Localidad = dbRows(0)("Localidad")
                Provincia = dbRows(0)("Provincia")
                CodPostal = dbRows(0)("CodPostal")
                Telefono = dbRows(0)("Telefono")
                CondIVA = dbRows(0)("CondIVA")
                NroDeCUIT = dbRows(0)("NroDeCUIT")
                NroIngresosBrutos = dbRows(0)("NroIngresosBrutos")
                Email = dbRows(0)("Email")
                Sucursal = dbRows(0)("Sucursal")
                DigitosInicioCodLocal = dbRows(0)("DigitosInicioCodLocal").ToString
                '----------------------------------------------------------------
                Dim dbAdapter2 As New OleDb.OleDbDataAdapter("Select * from IVAVendedor order by Codigo", InicioCarga.dbConnection)
                Dim dbDataRow2 As DataRow
                Dim dbDatatable2 As New DataTable
                Dim dbcolumns2(1) As DataColumn
                dbDatatable2.Clear()
                dbAdapter2.Fill(dbDatatable2)
                dbcolumns2(0) = dbDatatable2.Columns("Codigo")
                dbDatatable2.PrimaryKey = dbcolumns2
                ' Find matches CondIVA against the Codigo key. When no row matches, Descripcion
                ' and CodImp keep the values the caller passed in.
                dbDataRow2 = dbDatatable2.Rows.Find(CondIVA)
                If Not IsNothing(dbDataRow2) Then
                    With dbDataRow2
                        Descripcion = .Item("Descripcion").ToString()
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos del Comercio , Completelos")
        End Try
    End Sub
    ''' <summary>
    ''' Draws one page of the current-account statement and is called again for every page while
    ''' HasMorePages is True. On each call it reruns the UNION of sales and payments and redraws the
    ''' full header, the shop and customer boxes and the column titles. It then prints rows from
    ''' linea until the page fills, and on the last page adds the customer's balance. Position and
    ''' balance carry over in the form fields, not in locals.
    ''' </summary>
    Public Sub ImprimeABCX(e As Drawing.Printing.PrintPageEventArgs)
        Dim altoPagina, mitadFuente, ancho As Integer
        Dim PrintFont, PrintFont1, PrintFont2, PrintFont3, PrintFont4 As Font
        Dim fabrush As New SolidBrush(Color.Black)
        Dim NembreDeudor As String = ""
        Dim topMargin As Integer = e.MarginBounds.Top
        ' Local and 0 on every call. It counts the rows drawn on this page, so the header block
        ' below runs on every page.
        Dim k As Integer = 0
        Dim FlagMasDatos As Boolean = False
        Dim Totalizador As Integer = 0
        Dim i As Integer = 1
        Dim CantLineas As Integer = 0
        ' The configured font size, rounded to whole points, sets the row font, the column offsets
        ' and the half-sheet decision below.
        Dim tamañoFuente As Integer = CInt(My.MySettings.Default.TamañoFuente.SizeInPoints)
        Dim leftMargin As Integer
        Dim fDesde, FHasta As Date
        Dim CommandSQL As OleDb.OleDbCommand
        Dim DomicilioDeudor As String
        Dim CondicionIVADeudor As String
        Dim CUITDeudor As String
        Dim IngresosBrutosDeudor As String
        Dim LimiteDeCreditoDeudor As String
        Dim SaldoDeudor As String
        Dim FechaSaldoDeudor As String
        Dim DatosDelTitularDeudor As String
        Dim TipoDocDeudor As String
        Dim NumDocDeudor As String
        Dim CuentaCorrienteDeudor As Boolean
        Dim MayoristaDeudor As Boolean
        Dim ObservacionesDeudor As String
        Dim DescripcionDeudor As String
        Dim ComercioRSocial As String
        Dim ComercioDomicilio As String
        Dim ComercioLocalidad As String
        Dim ComercioProvincia As String
        Dim ComercioCodPostal As String
        Dim ComercioTelefono As String
        Dim ComercioCondIVA As String
        Dim ComercioCuit As String
        Dim ComercioIBrutos As String
        Dim ComercioCorreo As String
        Dim ComercioSucursal As String
        Dim ComercioDígitos As String
        Dim ComercioCodImp As String
        Dim ComercioDescripcion As String
        Dim NroComprobante As String
        Dim Nota As String
        Dim SaldoAnterior As Decimal
        Dim Pago As Decimal
        Dim SaldoFinal As Decimal
        Dim TipoPago As String

        '------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------

        Try
            ' The start is the date part of Fecha1 with the time part of Hora1. FHasta is built
            ' the same way from Fecha2 and Hora2.
            fDesde = New Date(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
            FHasta = New Date(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour,
                Hora2.Value.Minute, Hora2.Value.Second)
            ' Only Pagos rows with CodTipoPago = 2 enter the statement, and they are labelled
            ' 'C.C.' in the query. A non-empty customer box adds a CodCliente filter read with
            ' Val.
            InicioCarga.Cadena = " and (Pagos.CodTipoPago = 2)" + IIf(Clientes.Text = "", "", " and (Pagos.CodCliente = " & Val(Clientes.Text) & ")")
            Dim Consulta2 As String
            ' Sale rows: NroCompra is CodVenta, the amount is Pago minus Vuelto, and SaldoAnterior
            ' and SaldoFinal are placeholder zeros. The balance for these rows is worked out while
            ' printing, not in SQL.
            Consulta2 = "Select Fecha, CodVenta as NroCompra, 'C.C.' as TipoPago, 0 as SaldoAnterior, (Pago-Vuelto) as pago, 0 as SaldoFinal, Pagos.Observaciones as Nota from ((Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) left join Documentos on Pagos.CodTipoFactura=Documentos.Codigo)  where (Pagos.Fecha >=#" & fDesde.ToString("MM/dd/yyyy HH:mm:ss") & "#) and (Pagos.Fecha <=#" & FHasta.ToString("MM/dd/yyyy HH:mm:ss") & "#) " & InicioCarga.Cadena & "  order by Fecha Asc"

            ' Always adds the customer filter. With an empty box Val("") is 0, so the payment half
            ' asks for CodCliente = 0.
            InicioCarga.Cadena2 = " and (CodCliente = " & Val(Clientes.Text) & ")"
            Dim Consulta3 As String
            ' Payment rows carry the literal 'Pago' in NroCompra. The print loop uses that value
            ' to tell payments from sales, and the stored SaldoAnterior and SaldoFinal come with
            ' them.
            Consulta3 = "Select FechaPago as Fecha, 'Pago' as NroCompra, TipoPago, SaldoAnterior, Pago, SaldoFinal, PagosDeudasClientes.Observaciones as Nota from PagosDeudasClientes inner join clientes on ( clientes.codigo=pagosdeudasclientes.Codcliente) where (FechaPago >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (FechaPago <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & InicioCarga.Cadena2 & " order by Fecha Asc"

            ' Both selects give seven columns in the same order, which UNION requires. UNION also
            ' drops rows that are identical in every column.
            CommandSQL = New OleDb.OleDbCommand(Consulta2 & " UNION " & Consulta3, InicioCarga.dbConnection)
            DeudasClientesdbDatatable.Clear()
            DeudasClientesdbAdapter.SelectCommand = CommandSQL
            DeudasClientesdbAdapter.Fill(DeudasClientesdbDatatable)
            InicioCarga.MOk()
            ' If the query above fails, Totalizador stays 0 and the page prints only its header
            ' and frames.
            Totalizador = DeudasClientesdbDatatable.Rows.Count
        Catch ex As Exception
            MsgBox(ex.Message)
            InicioCarga.ActualizarBasedeDatosSQL(InicioCarga.dbConnection)
        End Try

        ' nroCopiasIguales is subtracted from the page height to give altoPagina, and CantLineas
        ' caps the rows per page.
        Dim nroCopiasIguales As Integer = 15
        If (My.MySettings.Default.Apaisada = True) Then 'Si es apaisada le asignamos 18 como maximo
            CantLineas = 18
            nroCopiasIguales = 50
        Else
            If My.MySettings.Default.MediaHoja = True Then
                ' A half sheet is used only for short statements. With a 10-point font the limit
                ' is 20 - 10 = 10 rows: up to 10 rows print on half the page height at 9 rows per
                ' page, and more rows fall back to 30 rows on a full page.
                If Totalizador <= (20 - tamañoFuente) Then
                    i = 2
                    CantLineas = 9
                    nroCopiasIguales = 15
                Else
                    CantLineas = 30
                    nroCopiasIguales = 50
                End If
            Else
                CantLineas = 30
                nroCopiasIguales = 50
            End If
        End If
        ' Page sizes are in hundredths of an inch. The 15-unit trim keeps the right-hand frames
        ' inside the sheet.
        ancho = e.PageSettings.Bounds.Width - 15
        ' i is 2 only in the half-sheet case. On a page 1100 units high, i = 2 and 15 give 1100 /
        ' 2 - 15 = 535, and a full page with 50 gives 1050.
        altoPagina = CInt(e.PageSettings.Bounds.Height / i - nroCopiasIguales)
        PrintFont = New Font("arial", 10, FontStyle.Bold)
        '-----------------------------Cuerpo del ticket---------------------------------------------------------------------------
        PrintFont1 = New Font("arial", 7, FontStyle.Regular) ' Pie de pagina
        PrintFont2 = New Font("arial", tamañoFuente, FontStyle.Regular)
        PrintFont3 = New Font("arial", 9, FontStyle.Bold) 'Cabecera
        PrintFont4 = New Font("arial", 10, FontStyle.Regular) 'Cabecera de cliente
        Dim MargenCabeceraInferior2 As StringFormat = New StringFormat()
        Dim LineHeight As Single = PrintFont2.GetHeight(e.Graphics)
        Dim LineHeight3 As Single = PrintFont3.GetHeight(e.Graphics)
        MC = 40
        ' CInt rounds half to even, so a 9-point font gives 4.5, which becomes 4, and an 8-point
        ' font gives 4.
        mitadFuente = CInt(PrintFont2.SizeInPoints / 2)
        ' With MC at 40, an 8-point font gives 40 * 4 = 160. Every column's x position below is an
        ' offset from this value.
        Dim cantcopiasImagen2 As Integer = MC * mitadFuente
        ' Half the usable width is the centre line for the logo and the letter box. It is moved to
        ' the right-hand column further down.
        leftMargin = CInt(ancho / 2)
        Try
            If k = 0 Then
                Dim ImagenLogo As Image = Nothing
                '**************************************************************************************
                If My.MySettings.Default.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    ImagenLogo = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(ImagenLogo) Then
                        ' The logo is drawn 300 by 100 units, centred on the page at 50 units from
                        ' the top.
                        e.Graphics.DrawImage(ImagenLogo, leftMargin - 150, 50, 300, 100)
                        'Marca de Agua--------------------------------------------------
                        If My.MySettings.Default.MarcadeAgua = True Then
                            Dim attributes As New System.Drawing.Imaging.ImageAttributes()

                            ' The matrix keeps red, green and blue, halves alpha to 0.5, and adds
                            ' 0.5 to each color channel through the last row. The logo comes out
                            ' lighter and half transparent as a background mark.
                            Dim cmxPic As New System.Drawing.Imaging.ColorMatrix(New Single()() _
                            {New Single() {1, 0, 0, 0, 0},
                             New Single() {0, 1, 0, 0, 0},
                             New Single() {0, 0, 1, 0, 0},
                             New Single() {0, 0, 0, 0.5, 0},
                             New Single() {0.5, 0.5, 0.5, 0, 0}})

                            attributes.SetColorMatrix(cmxPic, Drawing.Imaging.ColorMatrixFlag.[Default], _
                            Drawing.Imaging.ColorAdjustType.[Default])
                            Dim ancho2 As Integer = ImagenLogo.Width
                            Dim alto2 As Integer = ImagenLogo.Height
                            Dim tamanioHoja As Integer = CInt(e.PageBounds.Height / 6)
                            ' The whole image is stretched into a box that starts a sixth of the
                            ' page height plus 150 units from the top and ends 250 units above
                            ' altoPagina.
                            e.Graphics.DrawImage(ImagenLogo, New Rectangle(40, tamanioHoja + 150, ancho - 75, altoPagina - tamanioHoja - 250), 0, 0, ancho2, alto2, GraphicsUnit.Pixel, attributes)
                            attributes.Dispose()
                        End If
                        ' Image.FromFile keeps the file open until the image is disposed.
                        ImagenLogo.Dispose()
                    End If
                Else
                    If Not My.MySettings.Default.SeleccionLogo Then
                        If My.MySettings.Default.Logo <> "" And Not IsNothing(My.MySettings.Default.FuenteLogo) Then
                            Dim brush As New SolidBrush(My.MySettings.Default.ColorLogoFore)
                            ' A rough centring: half the character count times the point size is
                            ' moved left of centre. A 10-character logo at 12 points starts 60
                            ' units left of the centre line.
                            e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, brush, leftMargin - (My.MySettings.Default.Logo.Length / 2 * My.MySettings.Default.FuenteLogo.SizeInPoints), 80)
                            brush.Dispose()
                        Else
                            e.Graphics.DrawString(NOMBREPrograma, PrintFont, fabrush, leftMargin - ((NOMBREPrograma.Length) / 2 * PrintFont.SizeInPoints), 100)
                            topMargin = CInt(topMargin + LineHeight)
                        End If
                    End If
                End If
                '****************************************************************************************

                ComercioRSocial = ""
                ComercioDomicilio = ""
                ComercioLocalidad = ""
                ComercioProvincia = ""
                ComercioCodPostal = ""
                ComercioTelefono = ""
                ComercioCondIVA = ""
                ComercioCuit = ""
                ComercioIBrutos = ""
                ComercioCorreo = ""
                ComercioSucursal = ""
                ComercioDígitos = ""
                ComercioDescripcion = ""
                ComercioCodImp = ""
                ' The empty strings are what gets printed for any field the lookup does not reach,
                ' such as when ConfigComercio has no rows.
                BuscarConfiguracionComercio(ComercioRSocial, ComercioDomicilio, ComercioLocalidad, ComercioProvincia, ComercioCodPostal, ComercioTelefono, ComercioCondIVA, ComercioCuit, ComercioIBrutos, ComercioCorreo, ComercioSucursal, ComercioDígitos, ComercioDescripcion, ComercioCodImp)
                ' Fixed start for the header text. It also discards the extra line added after the
                ' fallback program name above.
                topMargin = 40
                ' Small box near the top centre that frames the document letter. It is skipped in
                ' dot-matrix mode, as are the other frames.
                If Not My.MySettings.Default.MatrizPuntosInforme Then e.Graphics.DrawRectangle(Pens.Black, leftMargin - 15, 20, 25, 25)
                Dim tipodoc As Byte = InicioCarga.TipoDocImpreso
                DocumentosCajadbDataTable2.Clear()
                DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataTable2)
                ' TipoDocImpreso picks the Documentos row. If no row matches, or TipoFactura
                ' cannot be read, the box stays blank.
                DocRows = DocumentosCajadbDataTable2.Select("Codigo =" & tipodoc)
                Dim TipoLitraFactura As Char = ""
                If DocRows.Length > 0 Then
                    Try
                        TipoLitraFactura = DocRows(0)("TipoFactura")
                    Catch
                    End Try
                Else
                    TipoLitraFactura = ""
                End If
                e.Graphics.DrawString(TipoLitraFactura, PrintFont, Brushes.Black, leftMargin - 10, topMargin - 15) 'siempre va blanco, excepto que el formulario trabaje con solo una letra. Ejemplo factura "B" solamente.
                ' The right-hand header column starts 260 units from the right edge. Its lines are
                ' spaced by the height of the 9-point bold font.
                leftMargin = ancho - 260
                ' The account number is the NCF setting and the text of the customer box, joined
                ' by a dash.
                e.Graphics.DrawString("Cuenta Corriente N°:" & My.MySettings.Default.NCF & "-" & Clientes.Text, PrintFont, fabrush, leftMargin, topMargin)
                topMargin = CInt(topMargin + LineHeight3)
                e.Graphics.DrawString("Caja Nº " & InicioCarga.NroCaja & " Nro. Empleado: " & InicioCarga.NroCodVendedor, PrintFont4, fabrush, leftMargin, topMargin)
                topMargin = CInt(topMargin + LineHeight3)
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), PrintFont4, fabrush, leftMargin, topMargin)
                topMargin = CInt(topMargin + LineHeight3)
                e.Graphics.DrawString("Nro CUIT:" & ComercioCuit, PrintFont3, Brushes.Black, leftMargin, topMargin)
                topMargin = CInt(topMargin + LineHeight3)
                e.Graphics.DrawString("Ing. Brutos:" & ComercioIBrutos, PrintFont3, Brushes.Black, leftMargin, topMargin)
                topMargin = CInt(topMargin + LineHeight3)
                e.Graphics.DrawString("Cond. IVA:" & ComercioCondIVA & " " & ComercioDescripcion, PrintFont3, Brushes.Black, leftMargin, topMargin)
                topMargin = CInt(topMargin + LineHeight3)
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, PrintFont3, Brushes.Black, leftMargin, topMargin)
                ' The left-hand column with the shop's own data starts again at 60, at x = 35.
                topMargin = 60
                e.Graphics.DrawString(ComercioRSocial, PrintFont3, Brushes.Black, 35, topMargin)
                topMargin = CInt(topMargin + LineHeight3)
                e.Graphics.DrawString(ComercioDomicilio, PrintFont3, Brushes.Black, 35, topMargin)
                topMargin = CInt(topMargin + LineHeight3)
                e.Graphics.DrawString("(" & ComercioCodPostal & ") " & ComercioLocalidad & " " & ComercioProvincia, PrintFont3, Brushes.Black, 35, topMargin)
                topMargin = CInt(topMargin + LineHeight3)
                e.Graphics.DrawString("Tél: " & ComercioTelefono, PrintFont3, Brushes.Black, 35, topMargin)
                topMargin = CInt(topMargin + LineHeight3)
                e.Graphics.DrawString("Email: " & ComercioCorreo, PrintFont3, Brushes.Black, 35, topMargin)
                '********************
                '*******************************************************RECUADROS****************************************************************
                '********************
                If Not My.MySettings.Default.MatrizPuntosInforme Then
                    ' The fixed frames are the header at 20 to 170, the customer block at 170 to
                    ' 230, a block at 230 to 290 and the column titles at 290 to 310. Three footer
                    ' bands run from altoPagina - 70 to altoPagina - 10, which is why the row loop
                    ' stops 75 units above altoPagina.
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, ancho - 40, 150) 'cuadro 
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, ancho - 40, 60) 'cuadro 
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, ancho - 40, 60) 'cuadro
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, ancho - 40, 20) 'subtitulos
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, ancho - 40, 20) 'subtitulos
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, altoPagina - 70, ancho - 40, 20) 'subtitulos2
                    e.Graphics.DrawRectangle(Pens.Black, 20, altoPagina - 70, ancho - 40, 20) 'cuadro
                    e.Graphics.DrawRectangle(Pens.Black, 20, altoPagina - 50, ancho - 40, 20) 'cuadro
                    e.Graphics.DrawRectangle(Pens.Black, 20, altoPagina - 30, ancho - 40, 20) 'cuadro
                End If
                '*****************************************************************************************************************************************************************
                '------------------------------------------------------
                'DATOS DE COMPROBANTES del DEUDOR-----------------------------------------------------------------------------
                DomicilioDeudor = ""
                CondicionIVADeudor = ""
                CUITDeudor = ""
                IngresosBrutosDeudor = ""
                LimiteDeCreditoDeudor = ""
                SaldoDeudor = ""
                FechaSaldoDeudor = ""
                DatosDelTitularDeudor = ""
                TipoDocDeudor = ""
                NumDocDeudor = ""
                CuentaCorrienteDeudor = False
                MayoristaDeudor = False
                ObservacionesDeudor = ""
                DescripcionDeudor = ""
                If Clientes.Text <> "" Then
                    ' The Comercio* variables for locality, province, postal code, phone, mail and
                    ' tax code are passed in here, so they now hold the customer's values and the
                    ' locality line below prints the customer's data. The shop header has already
                    ' been drawn. CInt throws on non-numeric text, and the outer Catch then ends
                    ' the print.
                    BuscarCliente(CInt(Clientes.Text), NembreDeudor, DomicilioDeudor, ComercioLocalidad, ComercioProvincia, ComercioCodPostal, ComercioTelefono, CondicionIVADeudor, CUITDeudor, IngresosBrutosDeudor, ComercioCorreo, LimiteDeCreditoDeudor, SaldoDeudor, FechaSaldoDeudor, DatosDelTitularDeudor, TipoDocDeudor, NumDocDeudor, CuentaCorrienteDeudor, MayoristaDeudor, ObservacionesDeudor, DescripcionDeudor, ComercioCodImp)
                    topMargin = 175
                    e.Graphics.DrawString("Cliente: " & Clientes.Text & " " & NembreDeudor & " Documento: " & NumDocDeudor, PrintFont4, fabrush, 35, topMargin)
                    topMargin = CInt(topMargin + LineHeight3)
                    e.Graphics.DrawString(My.MySettings.Default.IT & ": " & CUITDeudor & "  Cond. " & My.MySettings.Default.IVA & ": " & DescripcionDeudor, PrintFont4, fabrush, 35, topMargin)
                    topMargin = CInt(topMargin + LineHeight3)
                    e.Graphics.DrawString("Domicilio: " & DomicilioDeudor & "  Localidad: " & ComercioLocalidad & " Provincia: " & ComercioProvincia, PrintFont4, fabrush, 35, topMargin)
                    topMargin = CInt(topMargin + LineHeight3)
                    topMargin = CInt(topMargin + LineHeight3)
                    topMargin = CInt(topMargin + LineHeight3)
                End If

                ' The date-range line always sits five header lines below 175, whether or not a
                ' customer block was drawn.
                topMargin = CInt(175 + 5 * LineHeight3)
                e.Graphics.DrawString("Fechas Incluidas:" & Format(Fecha1.Value, "dd/MM/yyyy") & " " & Format(Hora1.Value, "HH:mm:ss") & " a " & Format(Fecha2.Value, "dd/MM/yyyy") & " " & Format(Hora2.Value, "HH:mm:ss"), PrintFont4, fabrush, 40, topMargin)
                e.Graphics.DrawString("Dranorex.com.ar", PrintFont1, fabrush, ancho - 150, altoPagina - 10)
                ''----------------------------------------------------------------------------------------------------------------------
                topMargin = 290
                e.Graphics.DrawString("Fecha", PrintFont3, fabrush, 30, topMargin)
                ' With cantcopiasImagen2 = 160, the titles fall at x 30, 90, 130, 220, 330, 440
                ' and 550. The row values below use the same offsets.
                e.Graphics.DrawString("Nro Compra", PrintFont3, fabrush, 10 + cantcopiasImagen2 / 2, topMargin)
                e.Graphics.DrawString("Tipo Pago", PrintFont3, fabrush, -30 + cantcopiasImagen2, topMargin)
                e.Graphics.DrawString("Compra", PrintFont3, fabrush, 60 + cantcopiasImagen2, topMargin)
                e.Graphics.DrawString("Pago", PrintFont3, fabrush, 170 + cantcopiasImagen2, topMargin)
                e.Graphics.DrawString("Saldo Final", PrintFont3, fabrush, 280 + cantcopiasImagen2, topMargin)
                e.Graphics.DrawString("Notas", PrintFont3, fabrush, 390 + cantcopiasImagen2, topMargin)
                topMargin = CInt(topMargin + LineHeight)
            End If
            NroComprobante = ""
            TipoPago = ""
            SaldoAnterior = 0
            Pago = 0
            SaldoFinal = 0
            Nota = ""
            '************************************************************************************************************************************************************************************************************************************************************************************************************************
            topMargin = 320
            Dim fechaDeudor As Date
            ' Starts at linea, so a following page continues after the last row already printed.
            For j As Long = linea To Totalizador - 1
                ' The date goes through its text form and back with CDate, both in the current
                ' culture.
                fechaDeudor = CDate(DeudasClientesdbDatatable.Rows(CInt(j))("Fecha").ToString)
                ' A null NroCompra or TipoPago ends up as an empty string, because DBNull's
                ' ToString gives one.
                NroComprobante = CStr(IIf(IsDBNull(DeudasClientesdbDatatable.Rows(CInt(j))("NroCompra").ToString), "", DeudasClientesdbDatatable.Rows(CInt(j))("NroCompra").ToString))
                TipoPago = CStr(IIf(IsDBNull(DeudasClientesdbDatatable.Rows(CInt(j))("TipoPago").ToString), "", DeudasClientesdbDatatable.Rows(CInt(j))("TipoPago").ToString))
                SaldoAnterior = CDec(IIf(IsDBNull(DeudasClientesdbDatatable.Rows(CInt(j))("SaldoAnterior")), 0, DeudasClientesdbDatatable.Rows(CInt(j))("SaldoAnterior")))
                ' Pago is converted without a null check, so a null amount throws and the Catch
                ' stops the print.
                Pago = CDec(DeudasClientesdbDatatable.Rows(CInt(j))("Pago"))
                SaldoFinal = CDec(IIf(IsDBNull(DeudasClientesdbDatatable.Rows(CInt(j))("SaldoFinal")), 0, DeudasClientesdbDatatable.Rows(CInt(j))("SaldoFinal")))
                ' Notes are cut to their first 18 characters so they fit in the last column.
                Nota = CStr(IIf(IsDBNull(DeudasClientesdbDatatable.Rows(CInt(j))("Nota").ToString), "", Mid(DeudasClientesdbDatatable.Rows(CInt(j))("Nota").ToString, 1, 18)))
                e.HasMorePages = False
                If NroComprobante = "Pago" Then
                    ' Payment rows get a yellow band and keep the SaldoAnterior and SaldoFinal
                    ' stored with them.
                    e.Graphics.FillRectangle(Brushes.Yellow, 20, CSng(topMargin), ancho - 40, CSng(Math.Round(CDec(LineHeight), 0)))
                Else
                    ' Sale rows are balanced here: with TotalNeto at 100 and a sale of 50, the row
                    ' shows a final balance of 150.
                    SaldoAnterior = TotalNeto
                    SaldoFinal = TotalNeto + Pago
                End If
                If Not My.MySettings.Default.MatrizPuntosInforme Then e.Graphics.DrawRectangle(Pens.Black, 20, CSng(topMargin), ancho - 40, CSng(Math.Round(CDec(LineHeight), 0)))
                e.Graphics.DrawString(Format(fechaDeudor, "dd/MM/yyyy"), PrintFont2, fabrush, 30, topMargin)
                e.Graphics.DrawString(NroComprobante, PrintFont2, fabrush, 10 + cantcopiasImagen2 / 2, topMargin)
                e.Graphics.DrawString(TipoPago, PrintFont2, fabrush, -30 + cantcopiasImagen2, topMargin)
                If NroComprobante = "Pago" Then
                    ' Payments are shown negated in the Pago column, and sales positive in the
                    ' Compra column.
                    e.Graphics.DrawString(Format(-Pago, "C" & InicioCarga.D), PrintFont2, fabrush, 170 + cantcopiasImagen2, topMargin)
                Else
                    e.Graphics.DrawString(Format(Pago, "C" & InicioCarga.D), PrintFont2, fabrush, 60 + cantcopiasImagen2, topMargin)
                End If
                e.Graphics.DrawString(Format(SaldoFinal, "C" & InicioCarga.D), PrintFont2, fabrush, 280 + cantcopiasImagen2, topMargin)
                e.Graphics.DrawString(Nota, PrintFont2, fabrush, 390 + cantcopiasImagen2, topMargin)
                ' TotalNeto is a form field, so the running balance carries over from one page to
                ' the next. It is set back to 0 when a preview starts and after the last row has
                ' been printed.
                TotalNeto = SaldoFinal
                linea = linea + 1
                k = k + 1
                topMargin = CInt((topMargin + LineHeight))
                ' 75 units are kept clear above altoPagina for the footer bands drawn from
                ' altoPagina - 70 down to altoPagina - 10. While rows remain, reaching either that
                ' height or CantLineas rows ends the page.
                If (topMargin >= altoPagina - 75 Or k >= CantLineas) AndAlso linea < Totalizador Then
                    FlagMasDatos = True
                    k = 0
                    ' The note names the next page before nroPagina is raised further down.
                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina + 1 & "...", PrintFont, fabrush, ancho - 160, altoPagina - 47)
                    Exit For
                End If
            Next
            'Si no hay mas datos a imprimir, saldo de la cuenta corriente
            topMargin = altoPagina - 65
            ' Only on the page that prints the last row: the running totals are cleared for the
            ' next print, and the balance line is added.
            If linea >= Totalizador Then
                TotalNeto = 0
                TotalIVA = 0
                topMargin = altoPagina - 30
                ' SaldoCliente converts the box text to an Integer, so non-numeric text throws
                ' here. A balance of 0 or below prints no balance line.
                If Clientes.Text <> "" AndAlso SaldoCliente((Clientes.Text)) > 0 Then
                    ' The value is turned into text, commas become dots, and Val reads it back,
                    ' since Val only takes a dot as the decimal mark. With a comma decimal
                    ' separator "12,5" becomes "12.5", which reads as 12.5.
                    e.Graphics.DrawString("Su Saldo en Cuenta Corriente es: " & Format(Val(SaldoCliente((Clientes.Text)).ToString.Replace(",", ".")), "C" & InicioCarga.D), PrintFont, fabrush, ancho - 460, topMargin)
                End If
            End If
            ' Only when copias is below 1: it is raised, the row and page counters restart, and
            ' the same statement prints again as a further copy.
            If linea >= Totalizador And copias < 1 Then
                copias = copias + 1
                linea = 0
                nroPagina = 1
                e.HasMorePages = True
                Exit Sub
            End If
            If FlagMasDatos = True Then
                ' linea stays where the loop stopped, so the next PrintPage call continues from
                ' that row.
                e.HasMorePages = True
                nroPagina = nroPagina + 1 'de esta forma sumo una pagina más en el mensaje
                Exit Sub
            Else
                ' Last page: the counters return to their starting values so a later preview or
                ' print starts from the first row.
                e.HasMorePages = False
                linea = 0
                copias = 1
                nroPagina = 1
            End If
        Catch ex As Exception
            ' Any error ends the document at this page instead of asking for more pages.
            e.HasMorePages = False
            MsgBox(ex.Message)
        Finally
            ' The page's own fonts, brush and format go with the page, also past the Exit Sub above.
            PrintFont.Dispose() : PrintFont1.Dispose() : PrintFont2.Dispose() : PrintFont3.Dispose()
            PrintFont4.Dispose() : fabrush.Dispose() : MargenCabeceraInferior2.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the whole Clientes table, finds the row whose Codigo equals the code, and copies its
    ''' fields into the ByRef arguments. It then looks up CondicionIVA in IVAComprador to set
    ''' Descripcion and CodImp. ImprimeABCX uses it for the customer block of the header.
    ''' </summary>
    Public Sub BuscarCliente(ByVal Codigo As Integer, ByRef Nombre As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef NroIngBrutos As String, ByRef Email As String, ByRef LimiteDeCredito As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef DatosDelTitular As String, ByRef TipoDocumento As String, ByRef NroDocumento As String, ByRef CuentaCorriente As Boolean, ByRef Mayorista As Boolean, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim dbAdapter As New OleDb.OleDbDataAdapter("Select * from Clientes order by codigo", InicioCarga.dbConnection)
        Dim dbDataRow As DataRow
        Dim dbDataset As New DataSet
        Dim dbDatatable As New DataTable
        Dim dbcolumns(1), dbcolumns2(1) As DataColumn
        Try
            dbDatatable.Clear()
            dbAdapter.Fill(dbDatatable)
            ' A primary key on Codigo lets Rows.Find look up the customer by code.
            dbcolumns(0) = dbDatatable.Columns("Codigo")
            dbDatatable.PrimaryKey = dbcolumns
            ' An unknown client code leaves every ByRef argument unchanged. A null text field
            ' reads as an empty string; a null in another field throws and is reported by the
            ' Catch, and fields read before it keep their new values.
            dbDataRow = dbDatatable.Rows.Find(Codigo)
            If Not dbDataRow Is Nothing Then
                With dbDataRow
                    Nombre = .Item("Nombre").ToString
                    Domicilio = .Item("Domicilio").ToString
                    Localidad = .Item("Localidad").ToString
                    Provincia = .Item("Provincia").ToString
                    Telefono = .Item("Telefono").ToString
                    CondicionIVA = .Item("CondicionIVA").ToString
                    NroIngBrutos = .Item("NroIngBrutos").ToString
                    NroCUIT = .Item("NroCUIT").ToString
                    LimiteDeCredito = .Item("LimiteDeCredito")
                    Saldo = .Item("Saldo")
                    FechaSaldo = .Item("FechaSaldo").ToString()
                    DatosDelTitular = .Item("DatosDelTitular").ToString
                    TipoDocumento = .Item("TipoDocumento").ToString
                    NroDocumento = .Item("NroDocumento").ToString
                    CuentaCorriente = CBool(.Item("CuentaCorriente"))
                    Mayorista = CBool(.Item("Mayorista"))
                    Email = .Item("Email").ToString()
                    Observaciones = .Item("Observaciones").ToString()
                    '--------------------------------------------------------------------
                    Dim dbAdapter2 As New OleDb.OleDbDataAdapter("Select * from IVAComprador order by codigo", InicioCarga.dbConnection)
                    Dim dbDataRow2 As DataRow
                    Dim dbDatatable2 As New DataTable
                    dbDatatable2.Clear()
                    dbAdapter2.Fill(dbDatatable2)
                    dbcolumns2(0) = dbDatatable2.Columns("Codigo")
                    dbDatatable2.PrimaryKey = dbcolumns2
                    ' When CondicionIVA has no match in IVAComprador, Descripcion and CodImp keep
                    ' the values the caller passed in.
                    dbDataRow2 = dbDatatable2.Rows.Find(CondicionIVA)
                    If Not IsNothing(dbDataRow2) Then
                        With dbDataRow2
                            Descripcion = .Item("Descripcion").ToString()
                            CodImp = .Item("CodImp")
                        End With
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos Clientes")
        End Try
    End Sub
    '********************************************************************************************************
    Function SaldoCliente(ByVal CodCliente As Integer) As Decimal
        Try
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)
            ' The second Clear and Fill replaces the rows of the first, so the table holds one
            ' copy of Clientes.
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)
            Dim ClientesdbColumn(1) As DataColumn
            ClientesdbColumn(0) = ClientesdbDatatable.Columns("Codigo")
            ClientesdbDatatable.PrimaryKey = ClientesdbColumn
            ClientesdbDataRow = ClientesdbDatatable.Rows.Find(CodCliente)
            If Not IsNothing(ClientesdbDataRow) Then
                With ClientesdbDataRow
                    ' The column is read by position, so the result depends on the column order
                    ' that "Select *" gives for the Clientes table.
                    If Not IsDBNull(.Item(10)) Then Return .Item(10) Else Return 0
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PrintPreviewDialog1_Load(sender As Object, e As EventArgs) Handles PrintPreviewDialog1.Load
    End Sub
    Public Sub Visualiza()
        Try
            ' linea, nroPagina and TotalNeto are reset before the preview, so it starts at the first
            ' row and from a balance of 0 even if an earlier run stopped partway.
            linea = 0
            nroPagina = 1
            TotalNeto = 0
            'Se especifica el nombre de la impresora
            ImprimirInformeCC.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
            PrintPreviewDialog1.Document = ImprimirInformeCC
            ImprimirInformeCC.DefaultPageSettings.Landscape = My.MySettings.Default.Apaisada
            ' ShowDialog renders the preview, which raises PrintPage for every page until
            ' HasMorePages is False.
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Visualiza()
    End Sub
    ''' <summary>
    ''' Each page is drawn by ImprimeABCX from the state kept in the form fields.
    ''' </summary>
    Private Sub ImprimirInformeCC_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles ImprimirInformeCC.PrintPage
        ImprimeABCX(e)
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            ' Does nothing when no row is selected or its first cell is empty. A null FechaPago
            ' would throw on assignment and is reported by the Catch.
            If grdDataGrid.CurrentRow IsNot Nothing AndAlso Not IsNothing(grdDataGrid.CurrentRow.Cells(0).Value) Then
                Hora1.Value = grdDataGrid.CurrentRow.Cells("FechaPago").Value
                ' The range runs from the selected payment up to now. One extra second keeps a payment
                ' made in the current second inside the inclusive upper bound. Fecha1 and Hora1 both
                ' take the full FechaPago, and Fecha2 and Hora2 the same moment, since only the date of
                ' one and the time of the other are used.
                Hora2.Value = DateAdd(DateInterval.Second, 1, Now)
                Fecha1.Value = grdDataGrid.CurrentRow.Cells("FechaPago").Value
                Fecha2.Value = DateAdd(DateInterval.Second, 1, Now)
                CargarGrilla()
            End If
        Catch ex As Exception
            InicioCarga.MOk()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same merge of sales and payments as the printed statement, with separate Compra
    ''' and Pago columns, and hands the table to GenerarExcelBD.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        'FILTRAR PARA EXPORTAR A EXCEL
        Try
            InicioCarga.CambiarCursor()
            Dim CommandSQL As New OleDb.OleDbCommand
            Dim fDesde, FHasta As Date
            Dim Consulta2, Consulta3 As String
            ' The bounds are built as in ImprimeABCX: the date from Fecha1 or Fecha2 and the time
            ' from Hora1 or Hora2.
            fDesde = New Date(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
            FHasta = New Date(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour, Hora2.Value.Minute, Hora2.Value.Second)

            InicioCarga.Cadena = " and (Pagos.CodTipoPago = 2)" + IIf(Clientes.Text = "", "", " and (Pagos.CodCliente = " & Val(Clientes.Text) & ")")

            ' Sale rows put Pago minus Vuelto under Compra, 0 under Pago, and zeros for both
            ' balances. Unlike the printout, no running balance is worked out for them.
            Consulta2 = "Select Fecha, CodVenta as NroCompra, 'C.C.' as TipoPago, 0 as saldoAnterior, (Pago-Vuelto) as Compra, 0 as Pago, 0 as SaldoFinal, Pagos.Observaciones as Nota from ((Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) left join Documentos on Pagos.CodTipoFactura=Documentos.Codigo)  where (Pagos.Fecha >=#" & fDesde.ToString("MM/dd/yyyy HH:mm:ss") & "#) and (Pagos.Fecha <=#" & FHasta.ToString("MM/dd/yyyy HH:mm:ss") & "#) " & InicioCarga.Cadena & "  order by Fecha Asc"

            InicioCarga.Cadena2 = " and (CodCliente = " & Val(Clientes.Text) & ")"
            ' Payment rows put their amount negated under Pago, 0 under Compra, and their stored
            ' balances. Both halves give the eight columns in the same order that UNION needs.
            Consulta3 = "Select FechaPago as Fecha, 'Pago' as NroCompra, TipoPago, saldoAnterior, 0 as Compra, -Pago as Pago, SaldoFinal, PagosDeudasClientes.Observaciones as Nota from PagosDeudasClientes inner join clientes on ( clientes.codigo=pagosdeudasclientes.Codcliente) where (FechaPago >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (FechaPago <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & InicioCarga.Cadena2 & " order by Fecha Asc"


            CommandSQL = New OleDb.OleDbCommand(Consulta2 & " UNION " & Consulta3, InicioCarga.dbConnection)
            ' The form-level table is cleared so rows from an earlier export are not repeated.
            dbDatatable.Clear()
            dbAdapter.SelectCommand = CommandSQL
            dbAdapter.Fill(dbDatatable)
            '***********************************************************************************************************************************************
            InicioCarga.MOk()
            InicioCarga.GenerarExcelBD(dbDatatable)
        Catch ex As Exception
            InicioCarga.MOk()
            MsgBox(ex.Message)
            ' After an error, ActualizarBasedeDatosSQL is called on the shared connection, as in
            ' ImprimeABCX.
            InicioCarga.ActualizarBasedeDatosSQL(InicioCarga.dbConnection)
        End Try
    End Sub

End Class
