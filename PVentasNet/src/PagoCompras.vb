' Declares the state of a Windows Forms window for paying purchases. It holds designer-built
' controls and OLE DB adapters over suppliers, the current register's purchases, purchase history,
' store and register configuration, and document types. It also holds lookup tables for printer
' models, serial ports and baud rates. Every adapter is built on dbConnection when the form
' instance is created, before the constructor calls InitializeComponent. Payments sit in parallel
' three-slot arrays, while totals, change and print counters live in fields so they persist on the
' form.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports AxPelviZo
Imports System.Drawing.Printing
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PagoCompras
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach through Handles clauses; the designer assigns each
    ''' control inside InitializeComponent, so they are Nothing until the constructor has run.
    ''' </summary>
    Friend WithEvents JRBtnNet6 As JRBtnNets.JRBtnNet
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet2 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet12 As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet8 As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet9 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet3 As JRBtnNets.JRBtnNet
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents JrBtnNet4 As JRBtnNets.JRBtnNet
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents JrBtnNet5 As JRBtnNets.JRBtnNet
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Titulo As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This and ImprimirFacturaABCX are separate print documents, each raising its own PrintPage
    ''' events.
    ''' </summary>
    Friend WithEvents ImprimirTicket As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents JrBtnNet11 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet15 As JRBtnNets.JRBtnNet
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents JrBtnNet16 As JRBtnNets.JRBtnNet
    Friend WithEvents Nota As System.Windows.Forms.RichTextBox
    Friend WithEvents MediaHoja As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TamañoFuente As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboDoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NroCopias As System.Windows.Forms.NumericUpDown
    Friend WithEvents Comprobante As System.Windows.Forms.CheckBox
    Friend WithEvents ImprimirFacturaABCX As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Read once from application settings when the form is created.
    ''' </summary>
    Private MC As Integer = My.Settings.MC
    Private ReadOnly vali As New Validar

    ''' <summary>
    ''' Each array has upper bound 2, giving three slots indexed 0 to 2 that line up by position
    ''' across the four arrays. ReadOnly fixes only the array references, so their elements can
    ''' still be written.
    ''' </summary>
    Private ReadOnly Tpago(2) As Byte, TpagoCadena(2) As String, Pagos(2) As Decimal, Saldos(2) As Decimal

    ''' <summary>
    ''' Created empty on dbConnection; suppliers come back ordered by codigo once the table is
    ''' filled.
    ''' </summary>
    Private ReadOnly ProveedoresdbAdapter As New OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
    Private ReadOnly ProveedoresdbDataset As New DataSet
    Private ReadOnly ProveedoresdbDatatable As New DataTable
    Private ProveedoresdbDataRow As DataRow

    ''' <summary>
    ''' The register number is concatenated into the query when this field is initialized, so the
    ''' adapter stays bound to the NroCaja value at form creation. For example, NroCaja 3 selects
    ''' rows where NroCaja=3.
    ''' </summary>
    Private ReadOnly ComprasdbAdapter As New OleDbDataAdapter("Select * from Compras where NroCaja=" & NroCaja & " order by nroorden , fecha", dbConnection)
    Private ReadOnly ComprasdbDataset As New DataSet
    Private ReadOnly ComprasdbDatatable As New DataTable
    Private ReadOnly ComprasdbDataRow As DataRow

    Private ReadOnly ArticulosdbDatatable As New DataTable
    Private ReadOnly ArticulosdbDataRow As DataRow

    Private ReadOnly HistoricoComprasdbAdapter As New OleDbDataAdapter("select * from HistoricoCompras", dbConnection)
    Private ReadOnly HistoricoComprasdbDataset As New DataSet
    Private ReadOnly HistoricoComprasdbDatatable As New DataTable

    Private ReadOnly ConfigComerciodbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
    Private ReadOnly ConfigComerciodbDataset As New DataSet
    Private ReadOnly ConfigComerciodbDatatable As New DataTable
    Private ReadOnly ConfigComerciodbDataRow As DataRow

    Dim CommandSQL As OleDbCommand

    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Private ConfiguracionCajadbDataRow As DataRow

    ''' <summary>
    ''' Two adapters read the same Documentos table: this one returns only the type and print-code
    ''' columns, and the second returns every column into its own dataset.
    ''' </summary>
    Private ReadOnly DocumentosCajadbAdapter As New OleDbDataAdapter("select TipoDocumento, CodImpresion from Documentos", dbConnection)
    Private ReadOnly DocumentosCajadbDataSet As New DataSet
    Private ReadOnly DocumentosCajadbDataTable As New DataTable
    Private ReadOnly DocumentosCajadbDataRow As DataRow

    Private ReadOnly DocumentosCajadbAdapter2 As New OleDbDataAdapter("select * from Documentos", dbConnection)
    Private ReadOnly DocumentosCajadbDataSet2 As New DataSet
    Private ReadOnly DocumentosCajadbDataTable2 As New DataTable
    Private ReadOnly DocumentosCajadbDataRow2 As DataRow

    ''' <summary>
    ''' Element 0 of each lookup table below is empty or zero, so code 1 selects the first real
    ''' entry. For example, Puertos(2) is COM2 and Velocidades(9) is 9600. Epson codes 2 through 6
    ''' all give TM200.
    ''' </summary>
    Private ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    Private ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    Private ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}
    Private ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    Private ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}

    Private TotalNeto As Decimal = 0, TotalIVA As Decimal = 0
    Private ReadOnly SaldoFinal As String = ""
    Private ReadOnly PagoRows() As DataRow
    ''' <summary>
    ''' Unlike PagoRows, this is not ReadOnly, so it can be replaced by another row array after
    ''' construction.
    ''' </summary>
    Private DocRows() As DataRow
    Private ReadOnly CodTipoFactura As Integer

    Private copias As Integer = 1, linea As Integer = 0, nroPagina As Integer = 1, RegPrecioTotal2 As Decimal = 0, Recargo As Decimal = 0, Bonificacion As Decimal = 0
    Private DevEnv As Decimal = 0, Vuelto As Decimal = 0, VueltoEfectivo As Decimal = 0, NumTicket As String = ""
    ''' <summary>
    ''' ReadOnly, so the form keeps this one fiscal printer control for its whole lifetime.
    ''' </summary>
    Private ReadOnly AxPrinterFiscal1 As New AxPrinterFiscal

    ''' <summary>
    ''' Field initializers have already run when this body starts, so adapters, settings and lookup
    ''' tables exist before the controls are created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
