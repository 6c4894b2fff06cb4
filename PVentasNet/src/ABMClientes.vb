Imports System.IO.Ports
Imports System.Drawing.Printing
Imports AxPelviZo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class ABMClientes
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the form's handlers attach to these controls through Handles clauses, and
    ''' because they are Public, other forms can also read and change them.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Buscar As System.Windows.Forms.TextBox
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents cmdModif As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdRefresh As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdUpdate As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Public WithEvents picButtons As System.Windows.Forms.Panel
    Public WithEvents Observaciones As System.Windows.Forms.TextBox
    Public WithEvents Mayorista As System.Windows.Forms.CheckBox
    Public WithEvents CuentaCorriente As System.Windows.Forms.CheckBox
    Public WithEvents NroDocumento As System.Windows.Forms.TextBox
    Public WithEvents TipoDocumento As System.Windows.Forms.TextBox
    Public WithEvents DatosTitular As System.Windows.Forms.TextBox
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TipoPago As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Nota As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboDoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NroCopias As System.Windows.Forms.NumericUpDown
    Friend WithEvents Comprobante As System.Windows.Forms.CheckBox
    Friend WithEvents ImprimirFacturaA As System.Drawing.Printing.PrintDocument
    Friend WithEvents ImprimirTicket As System.Drawing.Printing.PrintDocument
    Friend WithEvents ImprimirFacturaBCX As System.Drawing.Printing.PrintDocument
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort

#Region "Variables"

    Private ABMSel As Byte
    Private ReadOnly vali As Validar = New Validar
    Private ModoEdicion As Boolean

    Private Res As Boolean

    ''' <summary>
    ''' Each adapter is built when a form instance is created, before the body of New runs, so
    ''' InicioCarga.dbConnection must already be set by then. No query runs until Fill is called,
    ''' and ordering by codigo keeps rows in code order.
    ''' </summary>
    Private ReadOnly ClientesdbAdapter As OleDb.OleDbDataAdapter _
           = New OleDb.OleDbDataAdapter("Select * from Clientes order by codigo", InicioCarga.dbConnection)
    Private ReadOnly IVACompradordbAdapter As OleDb.OleDbDataAdapter _
           = New OleDb.OleDbDataAdapter("Select * from IVAComprador order by codigo", InicioCarga.dbConnection)

    Private ReadOnly ClientesdbDataset As New DataSet()
    Private ReadOnly IVACompradordbDataset As New DataSet()

    Private ReadOnly ClientesdbDatatable As New DataTable()
    Private ReadOnly IVACompradordbDatatable As New DataTable()

    Dim ClientesdbDataRow As DataRow
    Dim IVACompradordbDataRow As DataRow

    Private ReadOnly cmd As New OleDb.OleDbCommand
    Private ReadOnly cmd1 As New OleDb.OleDbCommand

#Region "Db"
    ''' <summary>
    ''' There is no filter or ORDER BY, so rows come back in whatever order the database returns
    ''' them.
    ''' </summary>
    Private ReadOnly ConfiguracionCajadbAdapter As OleDb.OleDbDataAdapter _
        = New OleDb.OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)

    Private ReadOnly ConfiguracionCajadbDataset As New DataSet()

    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable()

    Private ConfiguracionCajadbDataRow As DataRow


    Private ReadOnly DocumentosCajadbAdapter As OleDb.OleDbDataAdapter _
        = New OleDb.OleDbDataAdapter("select * from Documentos", InicioCarga.dbConnection)

    Private ReadOnly DocumentosCajadbDataSet As New DataSet()

    Private ReadOnly DocumentosCajadbDataTable As New DataTable()

    Private ReadOnly DocumentosCajadbDataRow As DataRow

    ''' <summary>
    ''' This second adapter on Documentos fetches only the TipoDocumento column, which is a narrower
    ''' query than the full select above.
    ''' </summary>
    Private ReadOnly DocumentosCajadbAdapter2 As OleDb.OleDbDataAdapter _
       = New OleDb.OleDbDataAdapter("select TipoDocumento from Documentos", InicioCarga.dbConnection)

    Private ReadOnly DocumentosCajadbDataSet2 As New DataSet()

    Private ReadOnly DocumentosCajadbDataTable2 As New DataTable()

    Private ReadOnly DocumentosCajadbDataRow2 As DataRow

    Private ReadOnly TPagosdbAdapter As OleDb.OleDbDataAdapter _
        = New OleDb.OleDbDataAdapter("Select * from TiposDePagos order by codigo", InicioCarga.dbConnection)

    Private ReadOnly TPagosdbDataset As New DataSet()

    Private ReadOnly TPagosdbDatatable As New DataTable()

    Private ReadOnly TPagosdbDataRow As DataRow

    Private ReadOnly CommandSQL As OleDb.OleDbCommand

#End Region

    ''' <summary>
    ''' These start with linea at 0 and with copias and nroPagina at 1.
    ''' </summary>
    Private linea As Integer = 0
    Private copias As Integer = 1
    Private nroPagina As Integer = 1
    Private NumTicket As String = ""

    ''' <summary>
    ''' Each model table leaves index 0 as an empty string, so a 1-based setting maps straight to a
    ''' name; for example, ImpreHasar(2) gives "H320". ImpreEpson repeats "TM200" at indices 2 to 6,
    ''' so several settings give the same name.
    ''' </summary>
    Private ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    Private ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    Private ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}

    ''' <summary>
    ''' This uses the same 1-based layout: Puertos(n) is "COMn" for n from 1 to 5.
    ''' </summary>
    Private ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ''' <summary>
    ''' Velocidades(9) gives 9600 and Velocidades(14) gives 115200. Index 0 gives 0, and
    ''' SerialPort.BaudRate does not accept 0.
    ''' </summary>
    Private ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}

    ''' <summary>
    ''' The totals start at zero as Decimal, which avoids binary floating-point rounding when they
    ''' are summed, while the final balance is kept as text.
    ''' </summary>
    Dim TotalNeto As Decimal = 0
    Dim TotalIVA As Decimal = 0
    Dim SaldoFinal As String = ""


    Private ReadOnly linea_producto As Integer = 0


    Private ReadOnly dbDataTable As New DataTable

    Private ReadOnly Titulo As String = ""

    Private ReadOnly PagoRows() As DataRow

    Private DocRows() As DataRow

    ''' <summary>
    ''' One fiscal printer control object is created with each form instance.
    ''' </summary>
    Private ReadOnly AxPrinterFiscal1 As New AxPrinterFiscal
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Setting MdiParent makes this form a child window of Principal, which must be an MDI
        ' container or the assignment throws. Show then makes sure the parent is visible.
        MdiParent = My.Forms.Principal
        My.Forms.Principal.Show()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on an explicit Dispose (Disposing True) and are skipped on
        ' the finalizer path. components is Nothing when nothing was ever added to it.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs on both paths, so the form's own handle and controls are released.
        MyBase.Dispose(Disposing)
    End Sub

End Class
