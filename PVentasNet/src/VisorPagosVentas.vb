' A Windows Forms screen for viewing sale payments, holding the designer-declared controls and the
' data-access state they work with. A payments grid, filter inputs (date and time ranges, sale,
' customer, seller, supplier, cash box, payment type and document type), buttons, print documents,
' a serial port and an Excel-export button are declared here. Class-level OleDb adapters and
' tables read Pagos, TiposDePagos, Caja, Documentos, Clientes, ConfigComercio and
' ConfiguracionCaja. Several adapter queries are built from values read when the form instance is
' created, so dbConnection and NroCaja must already be set at that point.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorPagosVentas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not during
            ' finalization, and is skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class attach to these objects, and
    ''' assigning a new object to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents grdDataGridPagos As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents JRBtnNet6 As JRBtnNets.JRBtnNet
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet2 As JRBtnNets.JRBtnNet
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each PrintDocument raises its own PrintPage events, so each printed layout can be paginated
    ''' independently.
    ''' </summary>
    Friend WithEvents ImprimirTicket As System.Drawing.Printing.PrintDocument
    Friend WithEvents ImprimirFacturaA As System.Drawing.Printing.PrintDocument
    Friend WithEvents ImprimirFacturaBCX As System.Drawing.Printing.PrintDocument
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Venta As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Hora2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Hora1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Fecha2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Fecha1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoFacturaODocumento As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoPago As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Vendedores As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Cajas As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Clientes As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Proveedor As System.Windows.Forms.TextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents ImprimirCotizacion As System.Drawing.Printing.PrintDocument
    Friend WithEvents ExportarAExcel As System.Windows.Forms.Button

    ''' <summary>
    ''' Read once, when the instance is built, so a later change to the setting is not seen by an
    ''' open form.
    ''' </summary>
    Dim MC As Integer = My.Settings.MC

    ''' <summary>
    ''' The date goes into a #MM/dd/yyyy# literal, with month before day as the query expects. Now
    ''' is evaluated at construction, so a form left open past midnight still lists payments from
    ''' the day it was opened. The left join keeps payments whose CodTipoPago has no match, with
    ''' TiposDePago left null.
    ''' </summary>
    Dim PagosdbAdapter As New OleDbDataAdapter("Select Pagos.*, TiposDePagos.TiposDePago from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "# order by Fecha, CodVenta", dbConnection)
    Dim PagosdbDataset As New DataSet
    Dim PagosdbDatatable As New DataTable
    Dim PagosdbDataRow As DataRow

    ''' <summary>
    ''' Unlike the other Pagos queries this one has no date filter, and DISTINCT over five columns
    ''' yields one row per sale, date, customer, invoice type and box combination.
    ''' </summary>
    Dim PagosdbAdapter2 As New OleDbDataAdapter("Select distinct Pagos.Codventa, Pagos.Fecha, Pagos.CodCliente, Pagos.CodTipoFactura , Pagos.NroCaja from Pagos order by Fecha, CodVenta", dbConnection)
    Dim PagosdbDataset2 As New DataSet
    Dim PagosdbDatatable2 As New DataTable
    Dim PagosdbDataRow2 As DataRow

    'Instancias de HistoricodbAdapter

    Dim HistoricodbAdapter As New OleDbDataAdapter
    Dim HistoricodbDataset As New DataSet
    Dim HistoricodbDatatable As New DataTable

    'Instanacias TPagos
    Dim TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", dbConnection)
    Dim TPagosdbDataset As New DataSet
    Dim TPagosdbDatatable As New DataTable
    Dim TPagosdbDataRow As DataRow

    ''' <summary>
    ''' SUM returns a single row whose Total is DBNull when no payments match, so reading it needs a
    ''' null check before converting to Decimal.
    ''' </summary>
    Dim SumaTotalAdapter As New OleDbDataAdapter("Select sum(Pagos.totalventa) as Total from Pagos where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", dbConnection)
    Dim SumaTotalDataTable As New DataTable
    ''' <summary>
    ''' The row count after Fill is the number of distinct sales since the start of the day, because
    ''' several payment rows can share one codventa.
    ''' </summary>
    Dim TotalVentasAdapter As New OleDbDataAdapter("select distinct codventa from pagos where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", dbConnection)
    Dim TotalVentasDataTable As New DataTable
    Dim Total As Decimal

    'Instanacias ConfiguracionCaja
    Dim ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Dim ConfiguracionCajadbDataset As New DataSet
    Dim ConfiguracionCajadbDataTable As New DataTable
    Dim ConfiguracionCajadbDataRow As DataRow

    'Instancias de clientes

    Dim ClientesdbAdapter As New OleDbDataAdapter("Select * from Clientes order by codigo", dbConnection)
    Dim ClientesdbDataset As New DataSet
    Dim ClientesdbDatatable As New DataTable
    Dim ClientesdbDataRow As DataRow
    'Instancias Config. Comercio
    Dim ConfigComerciodbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
    Dim ConfigComerciodbDataset As New DataSet
    Dim ConfigComerciodbDatatable As New DataTable
    Dim ConfigComerciodbDataRow As DataRow
    ' Instanacias caja
    Dim CajadbAdapter As New OleDbDataAdapter("Select * from Caja where NroCaja=" & NroCaja & " order by nroorden, fecha", dbConnection)
    Dim CajadbDataset As New DataSet
    Dim CajadbDatatable As New DataTable
    Dim CajadbDataRow As DataRow

    'Instancias de Documentos Caja
    Dim DocumentosCajadbAdapter As New OleDbDataAdapter("select * from Documentos", dbConnection)
    Dim DocumentosCajadbDataSet As New DataSet
    Dim DocumentosCajadbDataTable As New DataTable
    Dim DocumentosCajadbDataRow As DataRow

    ''' <summary>
    ''' Reads only TipoDocumento and codigo, giving a lighter lookup than the full Documentos query
    ''' above.
    ''' </summary>
    Dim DocumentosCajadbAdapter2 As New OleDbDataAdapter("select TipoDocumento, codigo from Documentos", dbConnection)
    Dim DocumentosCajadbDataSet2 As New DataSet
    Dim DocumentosCajadbDataTable2 As New DataTable
    Dim DocumentosCajadbDataRow2 As DataRow

    Dim copias As Integer = 1, linea As Integer = 0, nroPagina As Integer = 1
    ''' <summary>
    ''' Nothing assigned to a Decimal gives 0; the same applies to the other Decimal fields
    ''' initialised this way.
    ''' </summary>
    Dim RegPrecioTotal2 As Decimal = Nothing

    'Variables para el Cliente
    Dim Recargo As Decimal = Nothing
    Dim Bonificacion As Decimal = Nothing
    Dim DevEnv As Decimal = Nothing
    Dim Vuelto As Decimal = Nothing
    Dim VueltoEfectivo As Decimal = Nothing
    ''' <summary>
    ''' Each lookup array keeps a placeholder at index 0, so a 1-based code picks its entry
    ''' directly.
    ''' </summary>
    Dim ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    Dim ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    Dim ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}
    Dim Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ''' <summary>
    ''' A speed code indexes this table; for example 9 selects 9600 and 14 selects 115200.
    ''' </summary>
    Dim Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}
    Dim TotalNeto As Decimal = Nothing
    Dim TotalIVA As Decimal = Nothing
    Dim PagoRows As DataRow()
    Dim DocRows As DataRow()
    Dim PagoRows2 As DataRow()
    Dim DocRows2 As DataRow()
    ''' <summary>
    ''' In VB the bound is the upper index, so Tpago, TpagoCadena, Pagos and Saldos each hold three
    ''' elements, indices 0 to 2.
    ''' </summary>
    Dim Tpago(2) As Byte
    Dim TpagoCadena(2) As String
    Dim Pagos(2) As Decimal
    Dim Saldos(2) As Decimal
    Dim SaldoClienteActual As String = ""
    Dim CodTipoFactura As Integer
    Dim Localidad As String = ""
    Dim Provincia As String = ""
    Dim CodPostal As String = ""
    Dim Telefono As String = ""
    Dim Email As String = ""
    Dim Descripcion As String = ""
    Dim CodImp As String = ""
    ''' <summary>
    ''' Public so the opening code can set it before the form is shown.
    ''' </summary>
    Public ReImprime As Boolean

    ''' <summary>
    ''' Field initializers, including the adapter queries above, run before InitializeComponent in
    ''' this constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
