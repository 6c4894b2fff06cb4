Option Explicit On
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Printing
Imports System.Drawing.Printing
Imports AxPelviZo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents HojaPreimpresaFacturaBCX As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Taken from the user settings when the form is created, so a later change to the setting does
    ''' not reach an already open form.
    ''' </summary>
    Dim MC As Integer = My.MySettings.Default.MC

    ''' <summary>
    ''' The "A" alias selects the ANSI entry point. The destination string receives the converted
    ''' text, so it must already be at least as long as the source.
    ''' </summary>
    Public Declare Function CharToOem Lib "user32" Alias "CharToOemA" (ByVal lpszSrc As String, ByVal lpszDst As String) As Long
    Public Declare Function OemToChar Lib "user32" Alias "OemToCharA" (ByVal lpszSrc As String, ByVal lpszDst As String) As Long
    Dim vali As New Validar

    ''Las variables que se declaran con Readonly solo pueden establecer su valor (con un operador '=') 
    ''en su constructor (en cualquier párrafo), pero no pueden cambiar su valor, 
    ''luego de establecido, en el resto de la ejecución del programa.
    Private ReadOnly Tpago(2) As Byte
    Private ReadOnly TpagoCadena(2) As String
    ''' <summary>
    ''' ReadOnly fixes only the array reference; the elements can still be written. Bound 2 gives
    ''' indices 0 to 2, one slot for each of the three payments, so Tpago, TpagoCadena, Pagos and
    ''' Saldos must stay the same length.
    ''' </summary>
    Private ReadOnly Pagos(2) As Decimal
    Private ReadOnly Saldos(2) As Decimal

    ' Tabla Clientes
    ' establece un adaptador y dataset de Clientes
    Private ReadOnly ClientesdbAdapter As New OleDbDataAdapter("Select * from Clientes order by codigo", dbConnection)
    Private ReadOnly ClientesdbDataset As New DataSet
    Private ReadOnly ClientesdbDatatable As New DataTable()
    Private ClientesdbDataRow As DataRow


    ''' <summary>
    ''' NroCaja is read only once, when this field is initialised, so a later change to it is not
    ''' seen by this form.
    ''' </summary>
    Private ReadOnly CajadbAdapter As New OleDbDataAdapter("Select * from Caja where NroCaja=" & NroCaja & " order by nroorden, fecha", dbConnection)
    Private ReadOnly CajadbDataset As New DataSet
    Private ReadOnly CajadbDatatable As New DataTable
    Private ReadOnly CajadbDataRow As DataRow

    Private ReadOnly ArticulosdbAdapter As New OleDbDataAdapter("Select * from Articulos order by codbarras", dbConnection)
    Private ReadOnly ArticulosdbDataset As New DataSet
    Private ReadOnly ArticulosdbDatatable As New DataTable
    Private ReadOnly ArticulosdbDataRow As DataRow

    Private ReadOnly ConfigComerciodbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
    Private ReadOnly ConfigComerciodbDataset As New DataSet
    Private ReadOnly ConfigComerciodbDatatable As New DataTable
    Private ReadOnly ConfigComerciodbDataRow As DataRow


    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Private ConfiguracionCajadbDataRow As DataRow

    ' Establece un adaptador y dataset de tipos de Documentos
    Private ReadOnly DocumentosCajadbAdapter As New OleDbDataAdapter("select TipoDocumento, CodImpresion from Documentos", dbConnection)
    ''' <summary>
    ''' This adapter loads only TipoDocumento and CodImpresion. The second Documentos adapter below
    ''' loads every column.
    ''' </summary>
    Private ReadOnly DocumentosCajadbDataSet As New DataSet
    Private ReadOnly DocumentosCajadbDataTable As New DataTable
    Private ReadOnly DocumentosCajadbDataRow As DataRow

    Private ReadOnly DocumentosCajadbAdapter2 As New OleDbDataAdapter("select * from Documentos", dbConnection)
    Private ReadOnly DocumentosCajadbDataSet2 As New DataSet
    Private ReadOnly DocumentosCajadbDataTable2 As New DataTable
    Private ReadOnly DocumentosCajadbDataRow2 As DataRow

    Private CommandSQL As OleDbCommand

    Dim linea As Integer = 0
    Dim copias As Integer = 1
    Dim nroPagina As Integer = 1
    Dim linea_actual As Integer = 0
    Dim linea_Ticket As Integer = 0
    Dim RegPrecioTotal2 As Decimal = 0.0
    Dim Recargo As Decimal = 0.0
    Dim Bonificacion As Decimal = 0.0
    Dim DevEnv As Decimal = 0.0
    Dim Vuelto As Decimal = 0.0
    Dim VueltoEfectivo As Decimal = 0.0
    Dim NumTicket As String = ""

    ''' <summary>
    ''' Lista de impresoras epson conocidas
    ''' </summary>
    ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    ''' <summary>
    ''' These lists are looked up by position: entry 0 is blank and models start at index 1.
    ''' Inserting or removing an entry shifts every later index, and a name that repeats at another
    ''' index still counts as a separate entry.
    ''' </summary>
    ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}
    ''' <summary>
    ''' Index n gives COMn for n from 1 to 5, and index 0 is blank.
    ''' </summary>
    ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}

    ''' <summary>
    ''' Lista de Baudios para conocer la velocidad con que la impresora admite transmitir datos
    ''' </summary>
    ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}
    Dim TotalNeto As Decimal = 0
    Dim TotalIVA As Decimal = 0
    ReadOnly SaldoFinal As String = ""
    Dim PagoRows() As DataRow
    Dim DocRows() As DataRow
    Dim CodTipoFactura As Integer
    ' Tabla Pagos
    ' establece un adaptador y dataset de Pagos
    Private ReadOnly PagosdbAdapter As New OleDbDataAdapter("Select Pagos.*, TiposDePagos.TiposDePago from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) where Pagos.Fecha >= #" + Now.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) + "# order by Fecha, CodVenta", dbConnection)
    ''' <summary>
    ''' The date filter in the adapter above is fixed once, when the form is created, so a form left
    ''' open past midnight still lists payments from its creation day. The month-first pattern
    ''' matches how Jet/Access reads # date literals, whatever the machine's locale.
    ''' </summary>
    Private ReadOnly PagosdbDataset As New DataSet
    Private ReadOnly PagosdbDatatable As New DataTable
    Private ReadOnly PagosdbDataRow As DataRow

    ' Tabla Pagos sin Fecha
    ' establece un adaptador y dataset de Pagos
    Private ReadOnly PagosdbAdapter2 As New OleDbDataAdapter("Select Pagos.*, TiposDePagos.TiposDePago from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) order by Fecha, CodVenta", dbConnection)
    Private ReadOnly PagosdbDataset2 As New DataSet
    Private ReadOnly PagosdbDatatable2 As New DataTable
    Private ReadOnly PagosdbDataRow2 As DataRow

    ' Tabla Historico
    ' establece un adaptador y dataset del Historico
    Private ReadOnly HistoricodbAdapter As New OleDbDataAdapter("select * from Historico", dbConnection)
    Private ReadOnly HistoricodbDataset As New DataSet
    Private ReadOnly HistoricodbDatatable As New DataTable

    ''' <summary>
    ''' Representa una instancia de Impresora_Fiscal 
    ''' </summary>
    ReadOnly AxPrinterFiscal1 As New AxPrinterFiscal

    Dim SeparacionSegundaHoja As Integer
    Dim posicion As Integer = 0
    Dim M As Integer = 1
    Dim DocumentoF As Char = ""

    ''' <summary>
    ''' Field initialisers, including every adapter query above, run before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            ' components stays Nothing when the designer adds no components, so the check avoids a
            ' null reference.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
