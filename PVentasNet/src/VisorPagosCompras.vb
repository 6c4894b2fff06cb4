' Windows Forms screen for reviewing payments made to suppliers on purchases, holding its controls
' plus a set of OLE DB data adapters, tables and data sets that all share the connection in
' InicioCarga.dbConnection. Each adapter's SQL text is fixed once, when the form instance is
' built. The payment, sum and distinct-purchase queries all embed the creation day as their lower
' date bound, so one instance keeps filtering from that day even if it stays open past midnight.
' Lookup arrays of printer model names, serial ports and baud rates sit beside running totals and
' print counters that persist across calls on the same instance. Dispose releases the designer's
' component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class VisorPagosCompras
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that methods with Handles clauses can attach to their
    ''' events, and Friend so that other code in the same assembly can reach them.
    ''' </summary>
    Friend WithEvents grdDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Fecha1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Fecha2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Hora1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Hora2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents JRBtnNet6 As JRBtnNets.JRBtnNet
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Vendedores As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoPago As System.Windows.Forms.ComboBox
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet2 As JRBtnNets.JRBtnNet
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Proveedores As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Compra As System.Windows.Forms.TextBox
    Friend WithEvents Cajas As System.Windows.Forms.ComboBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents ImprimirTicket As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoFacturaODocumento As System.Windows.Forms.ComboBox
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents ImprimirFacturaBCX As System.Drawing.Printing.PrintDocument
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort

    ''' <summary>
    ''' Read once from the MC application setting when the instance is built; later changes to that
    ''' setting do not reach this form.
    ''' </summary>
    Private ReadOnly MCP As Integer = My.MySettings.Default.MC
    ''' <summary>
    ''' The date is written month first inside # delimiters as an Access date literal, so the fifth
    ''' day of the third month appears as 03/05 followed by the year. The left join keeps payments
    ''' whose CodTipoPago has no match in TiposDePagos, leaving TiposDePago null for them.
    ''' </summary>
    Private ReadOnly PagosdbAdapter As New OleDb.OleDbDataAdapter("Select PagosProveedores.*, TiposDePagos.TiposDePago from (PagosProveedores Left join TiposDePagos on PagosProveedores.CodTipoPago=TiposDePagos.Codigo) where PagosProveedores.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "# order by Fecha, CodCompra", InicioCarga.dbConnection)
    Private ReadOnly PagosdbDataset As New DataSet
    Private ReadOnly PagosdbDatatable As New DataTable
    Private ReadOnly PagosdbDataRow As DataRow
    Private ReadOnly TPagosdbAdapter As New OleDb.OleDbDataAdapter("Select * from TiposDePagos order by codigo", InicioCarga.dbConnection)
    Private ReadOnly TPagosdbDataset As New DataSet
    Private ReadOnly TPagosdbDatatable As New DataTable
    Private ReadOnly TPagosdbDataRow As DataRow
    ''' <summary>
    ''' Same date window as the payments query; when no payments match, SQL SUM gives a null Total
    ''' rather than zero.
    ''' </summary>
    Private ReadOnly SumaTotalAdapter As New OleDb.OleDbDataAdapter("Select sum(PagosProveedores.Totalcompra) as Total from PagosProveedores where PagosProveedores.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", InicioCarga.dbConnection)
    Private ReadOnly SumaTotalDataTable As New DataTable
    ''' <summary>
    ''' Each row is one distinct CodCompra, so the row count after filling is the number of separate
    ''' purchases paid in the window, not the number of payment lines.
    ''' </summary>
    Private ReadOnly TotalComprasAdapter As New OleDb.OleDbDataAdapter("select distinct CodCompra from PagosProveedores where PagosProveedores.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", InicioCarga.dbConnection)
    Private ReadOnly TotalComprasDataTable As New DataTable
    Dim Total As Decimal
    ''' <summary>
    ''' Built without a command, so a SelectCommand has to be assigned before Fill can run.
    ''' </summary>
    Private ReadOnly HistoricodbAdapter As New OleDb.OleDbDataAdapter
    Private ReadOnly HistoricodbDataset As New DataSet
    Private ReadOnly HistoricodbDatatable As New DataTable

    Private ReadOnly ConfiguracionCajadbAdapter As New OleDb.OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Private ConfiguracionCajadbDataRow As DataRow
    Private ReadOnly ProveedoresdbAdapter As New OleDb.OleDbDataAdapter("Select * from Proveedores order by codigo", InicioCarga.dbConnection)
    Private ReadOnly ProveedoresdbDataset As New DataSet
    Private ReadOnly ProveedoresdbDatatable As New DataTable
    Private ProveedoresdbDataRow As DataRow
    Private ReadOnly ConfigComerciodbAdapter As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", InicioCarga.dbConnection)
    Private ReadOnly ConfigComerciodbDataset As New DataSet
    Private ReadOnly ConfigComerciodbDatatable As New DataTable
    Private ReadOnly ConfigComerciodbDataRow As DataRow
    ''' <summary>
    ''' The cash register number is joined into the SQL text at construction, restricting rows to
    ''' that register, ordered by nroorden and then fecha.
    ''' </summary>
    Private ReadOnly CajadbAdapter As New OleDb.OleDbDataAdapter("Select * from Caja where NroCaja=" & InicioCarga.NroCaja & " order by nroorden, fecha", InicioCarga.dbConnection)
    Private ReadOnly CajadbDataset As New DataSet
    Private ReadOnly CajadbDatatable As New DataTable
    Private ReadOnly CajadbDataRow As DataRow

    Private ReadOnly DocumentosCajadbAdapter As New OleDb.OleDbDataAdapter("select * from Documentos", InicioCarga.dbConnection)
    Private ReadOnly DocumentosCajadbDataSet As New DataSet
    Private ReadOnly DocumentosCajadbDataTable As New DataTable
    Private ReadOnly DocumentosCajadbDataRow As DataRow

    ''' <summary>
    ''' Reads only TipoDocumento and codigo from Documentos, a narrower view than the adapter above.
    ''' </summary>
    Private ReadOnly DocumentosCajadbAdapter2 As New OleDb.OleDbDataAdapter("select TipoDocumento, codigo from Documentos", InicioCarga.dbConnection)
    Private ReadOnly DocumentosCajadbDataSet2 As New DataSet
    Private ReadOnly DocumentosCajadbDataTable2 As New DataTable
    Private ReadOnly DocumentosCajadbDataRow2 As DataRow

    ''' <summary>
    ''' Print state starts at one copy, line zero and page one; as instance fields these values
    ''' carry over from one print call to the next.
    ''' </summary>
    Dim copias As Integer = 1
    Dim linea As Integer = 0
    Dim nroPagina As Integer = 1
    Private ReadOnly RegPrecioTotal2 As Decimal = 0.00

    Dim Recargo As Decimal = 0
    Dim Bonificacion As Decimal = 0
    Dim DevEnv As Decimal = 0
    Dim Vuelto As Decimal = 0
    Private ReadOnly VueltoEfectivo As Decimal = 0
    Dim NumTicket As String = ""

    ''' <summary>
    ''' Index 0 of each lookup table is an empty placeholder, so real choices begin at 1; several
    ''' models repeat, for example ImpreEpson(2) through ImpreEpson(6) are all TM200.
    ''' </summary>
    Private ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    Private ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    Private ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}
    ''' <summary>
    ''' Puertos(n) is COMn for n from 1 to 5.
    ''' </summary>
    Private ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ''' <summary>
    ''' Indexed like the other tables, for example Velocidades(9) is 9600 and Velocidades(14) is
    ''' 115200.
    ''' </summary>
    Private ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}

    Dim TotalNeto As Decimal = 0
    Dim TotalIVA As Decimal = 0
    Private PagoRows() As DataRow
    Private DocRows() As DataRow
    Private CodTipoFactura As Integer
    ''' <summary>
    ''' VB bounds of 2 give three elements, 0 to 2; ReadOnly only fixes the array reference, so its
    ''' elements can still be assigned.
    ''' </summary>
    Private ReadOnly Tpago(2) As Byte
    Private ReadOnly TpagoCadena(2) As String
    Private ReadOnly Pagos(2) As Decimal
    Private ReadOnly Saldos(2) As Decimal
    Private ReadOnly SaldoProveedorActual As String = ""
    Dim Localidad As String = ""
    Dim Provincia As String = ""
    Dim CodPostal As String = ""
    Dim Telefono As String = ""
    Dim Email As String = ""
    Dim Descripcion As String = ""
    Dim CodImp As String = ""
    ''' <summary>
    ''' Public flag that other code can set, defaulting to False.
    ''' </summary>
    Public ReImprime As Boolean

    ''' <summary>
    ''' InitializeComponent creates and lays out the controls declared above, so they are Nothing
    ''' until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose call; components stays
            ' Nothing when the designer added no container-owned components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
