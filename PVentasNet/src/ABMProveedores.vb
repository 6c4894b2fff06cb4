' Declares the form's controls, the OleDb adapters, datasets and tables for Proveedores,
' IVAVendedor, Rubros, ConfiguracionCaja, Documentos and TiposDePagos, the print documents, the
' serial port, and lookup arrays of printer models, ports and speeds. The adapters are built by
' field initializers, which run before the constructor body, so each binds to whatever
' dbConnection refers to when the form object is created. The constructor then builds the
' controls, makes the form an MDI child of My.Forms.Principal and shows that parent. Dispose
' releases the component container before disposing the base form.
Imports System.Data.OleDb

Imports System.Drawing.Printing
Imports System.IO.Ports


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class ABMProveedores
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip

    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents txtFields101 As System.Windows.Forms.TextBox
    Public WithEvents cmdModif As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdRefresh As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdUpdate As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Public WithEvents picButtons As System.Windows.Forms.Panel
    Public WithEvents txtFields10 As System.Windows.Forms.TextBox
    Public WithEvents txtFields9 As System.Windows.Forms.TextBox
    Public WithEvents txtFields8 As System.Windows.Forms.TextBox
    Public WithEvents txtFields7 As System.Windows.Forms.TextBox
    Public WithEvents txtFields6 As System.Windows.Forms.TextBox
    Public WithEvents txtFields5 As System.Windows.Forms.TextBox
    Public WithEvents txtFields4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents cmdPago As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents ComboDoc As System.Windows.Forms.ComboBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents NroCopias As System.Windows.Forms.NumericUpDown
    Public WithEvents Comprobante As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoPago As System.Windows.Forms.ComboBox
    Friend WithEvents Nota As System.Windows.Forms.RichTextBox
    Public WithEvents ImprimirFacturaA As System.Drawing.Printing.PrintDocument
    Public WithEvents ImprimirTicket As System.Drawing.Printing.PrintDocument
    Public WithEvents ImprimirFacturaBCX As System.Drawing.Printing.PrintDocument
    Public WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Public WithEvents Label5 As System.Windows.Forms.Label

	Private ABMSel As Byte
    Private ReadOnly vali As New Validar
    Private ModoEdicion As Boolean
    Private Res As Boolean

    ''' <summary>
    ''' Once filled, rows arrive sorted by codigo, so their order in ProveedoresdbDataset follows
    ''' that column.
    ''' </summary>
    Dim ProveedoresdbAdapter As New OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
    Dim IVAVendedordbAdapter As New OleDbDataAdapter("Select * from IVAVendedor order by codigo", dbConnection)

    Dim RubrosdbAdapter As New OleDbDataAdapter("Select * from Rubros order by codigo", dbConnection)

    Dim ProveedoresdbDataset As New DataSet
    Dim IVAVendedordbDataset As New DataSet

    Dim RubrosdbDataset As New DataSet

    Dim ProveedoresdbDatatable As New DataTable
    Dim IVAVendedordbDatatable As New DataTable
    Dim RubrosdbDatatable As New DataTable

    Dim ProveedoresdbDataRow As DataRow
    Dim IVAVendedordbDataRow As DataRow
    Dim RubrosdbDataRow As DataRow
    Dim cmd As New Data.OleDb.OleDbCommand '// Required for INSERT, UPDATE etc
    Dim cmd1 As New Data.OleDb.OleDbCommand '// Required for INSERT, UPDATE etc

    Dim ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Dim ConfiguracionCajadbDataset As New DataSet
    Dim ConfiguracionCajadbDataTable As New DataTable
    Dim ConfiguracionCajadbDataRow As DataRow

    Dim DocumentosCajadbAdapter As New OleDbDataAdapter("select * from Documentos", dbConnection)
    Dim DocumentosCajadbDataSet As New DataSet
    Dim DocumentosCajadbDataTable As New DataTable
    Dim DocumentosCajadbDataRow As DataRow

    ''' <summary>
    ''' Selects only the TipoDocumento column, so rows filled through this adapter carry no other
    ''' Documentos fields; full rows come through DocumentosCajadbAdapter.
    ''' </summary>
    Dim DocumentosCajadbAdapter2 As New OleDbDataAdapter("select TipoDocumento from Documentos", dbConnection)
    Dim DocumentosCajadbDataSet2 As New DataSet
    Dim DocumentosCajadbDataTable2 As New DataTable
    Dim DocumentosCajadbDataRow2 As DataRow

    Dim TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", dbConnection)
    Dim TPagosdbDataset As New DataSet
    Dim TPagosdbDatatable As New DataTable
    Dim TPagosdbDataRow As DataRow
    Dim CommandSQL As OleDb.OleDbCommand

    Dim linea As Integer = 0
    Dim copias As Integer = 1
    Dim nroPagina As Integer = 1

    Dim NumTicket As String = ""

    ''' <summary>
    ''' Like Puertos and Velocidades, each model list holds an empty entry at index 0, so real
    ''' entries start at index 1. Some names repeat at several indexes, so an index, not a name,
    ''' picks an entry.
    ''' </summary>
    Private ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    Private ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    Private ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}
    Private ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ''' <summary>
    ''' Fourteen ascending values from 75 to 115200 follow the 0; being Integer, they can be given
    ''' directly to SerialPort1.BaudRate.
    ''' </summary>
    Private ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}

    ''' <summary>
    ''' Decimal keeps sums of amounts free of the binary rounding that Double would add.
    ''' </summary>
    Private TotalNeto As Decimal = 0
    Private TotalIVA As Decimal = 0
    Private SaldoFinal As String = ""

    Private ReadOnly linea_producto As Integer = 0
    Private ReadOnly dbDataTable As New DataTable '//Declaro la tabla

    Private ReadOnly Titulo As String = ""

    Private ReadOnly PagoRows() As DataRow
    Private DocRows() As DataRow

    ''' <summary>
    ''' Created with the form, so each ABMProveedores instance owns its own AxPrinterFiscal object
    ''' from construction on.
    ''' </summary>
    Private ReadOnly AxPrinterFiscal1 As New AxPelviZo.AxPrinterFiscal

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' My.Forms.Principal returns the default instance of Principal, creating it if needed; the
        ' assignment throws unless that form is an MDI container.
        Me.MdiParent = My.Forms.Principal
        ' Showing the parent after the assignment gives the child a visible container to appear
        ' in.
        My.Forms.Principal.Show()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, not from the finalizer; components
        ' stays Nothing when no designer component needs it.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, including finalization, so the base form's resources are always
        ' released.
        MyBase.Dispose(Disposing)
    End Sub

End Class
