' Holds the state of a sales-detail form: data adapters bound to the shared
' InicioCarga.dbConnection, with the DataSets and DataTables they can fill, plus running totals,
' print counters and lookup tables for printers and serial ports. The adapters run no query until
' something calls Fill on them, so every table starts out empty. All field initializers run before
' the constructor body calls InitializeComponent. Disposal releases the designer's component
' container and then the base form.
Imports System.Data.OleDb
Imports System.Convert
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class VisorDetallesVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read from My.Settings once for each instance. Being ReadOnly, this field keeps that value
    ''' even if the setting changes later, while MC is left writable.
    ''' </summary>
    Private ReadOnly ApaisadaNO_SI As Boolean = My.Settings.Apaisada
    Private MC As Integer = My.Settings.MC
    ''' <summary>
    ''' The LEFT JOIN keeps payments whose CodTipoPago has no match in TiposDePagos, with a null
    ''' TiposDePago. The ordering groups payments by date, then sale, then line order.
    ''' </summary>
    Private ReadOnly PagosdbAdapter As New OleDbDataAdapter("Select Pagos.*, TiposDePagos.TiposDePago from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo)  order by Fecha, CodVenta, NroOrden", InicioCarga.dbConnection)
    Private ReadOnly PagosdbDataset As New DataSet
    Private ReadOnly PagosdbDatatable As New DataTable
    Private ReadOnly PagosdbDataRow As DataRow
    ''' <summary>
    ''' These adapters have no select command, so one must be assigned before any Fill on them.
    ''' </summary>
    Private ReadOnly HistoricodbAdapter As New OleDbDataAdapter
    Private ReadOnly HistoricodbDataset As New DataSet
    Private ReadOnly HistoricodbDatatable As New DataTable
    Private ReadOnly HistoricodbDataRow As DataRow
    Private ReadOnly HistoricdbAdapter As New OleDbDataAdapter
    Private ReadOnly HistoricdbDataset As New DataSet
    Private ReadOnly HistoricdbDatatable As New DataTable
    Private ReadOnly HistoricdbDataRow As DataRow
    Private ReadOnly SumaTotalAdapter As New OleDbDataAdapter
    Private ReadOnly SumaTotalDataTable As New DataTable
    Private ReadOnly RestaTotalAdapter As New OleDbDataAdapter
    Private ReadOnly RestaTotalDataTable As New DataTable
    Private ReadOnly TotalItemsAdapter As New OleDbDataAdapter
    Private ReadOnly TotalItemsDataTable As New DataTable
    Private ReadOnly TotalArticulosAdapter As New OleDbDataAdapter
    Private ReadOnly TotalArticulosDataTable As New DataTable

    Private Total As Decimal
    Private Descuento As Decimal
    Private ArticulosUnitarios As Single
    Private ArticulosAGranel As Single

    ''' <summary>
    ''' Lists only the sections referenced by historico rows. DISTINCT collapses the many historico
    ''' rows that share a section into one row each.
    ''' </summary>
    Private ReadOnly SeccionesdbAdapter As New OleDbDataAdapter("Select DISTINCT secciones.seccion, secciones.codigo from historico inner join secciones on historico.Codseccion=secciones.codigo order by secciones.seccion, secciones.codigo", InicioCarga.dbConnection)
    Private ReadOnly SeccionesdbDataset As New DataSet
    Private ReadOnly SeccionesdbDatatable As New DataTable
    Private ReadOnly SeccionesdbDataRow As DataRow

    ''' <summary>
    ''' Unlike the adapter above, this one returns every section, including ones with no history.
    ''' </summary>
    Private ReadOnly SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Private ReadOnly SelSeccionesdbDataset As New DataSet
    Private ReadOnly SelSeccionesdbDatatable As New DataTable
    Private ReadOnly SelSeccionesdbDataRow As DataRow

    Private ReadOnly SelDescripciondbAdapter As New OleDbDataAdapter("Select DISTINCT Descripcion from historico order by Descripcion", InicioCarga.dbConnection)
    Private ReadOnly SelDescripciondbDataset As New DataSet
    Private ReadOnly SelDescripciondbDatatable As New DataTable
    Private ReadOnly SelDescripciondbDataRow As DataRow
    Private CodigoSeccion As String

    Public Detalle As Boolean
    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Private ConfiguracionCajadbDataRow As DataRow

    ''' <summary>
    ''' Same table as DocumentosCajadbAdapter2 but with the columns reversed. Column 0 is Codigo
    ''' here and TipoDocumento there, which matters for any access by column index.
    ''' </summary>
    Private ReadOnly DocumentosCajadbAdapter As New OleDbDataAdapter("select Codigo, TipoDocumento from Documentos", InicioCarga.dbConnection)
    Private ReadOnly DocumentosCajadbDataSet As New DataSet
    Private ReadOnly DocumentosCajadbDataTable As New DataTable
    Private ReadOnly DocumentosCajadbDataRow As DataRow

    Private ReadOnly DocumentosCajadbAdapter2 As New OleDbDataAdapter("select TipoDocumento,Codigo from Documentos", InicioCarga.dbConnection)
    Private ReadOnly DocumentosCajadbDataSet2 As New DataSet
    Private ReadOnly DocumentosCajadbDataTable2 As New DataTable
    Private ReadOnly DocumentosCajadbDataRow2 As DataRow

    ''' <summary>
    ''' NroCaja is concatenated into the SQL when the instance is created, so this adapter stays
    ''' filtered to the register number current at that moment.
    ''' </summary>
    Private ReadOnly CajadbAdapter As New OleDbDataAdapter("Select * from Caja where NroCaja=" & InicioCarga.NroCaja & " order by nroorden, fecha", InicioCarga.dbConnection)
    Private ReadOnly CajadbDataset As New DataSet
    Private ReadOnly CajadbDatatable As New DataTable
    Private ReadOnly CajadbDataRow As DataRow

    Private ReadOnly ConfigComerciodbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", InicioCarga.dbConnection)
    Private ReadOnly ConfigComerciodbDataset As New DataSet
    Private ReadOnly ConfigComerciodbDatatable As New DataTable
    Private ReadOnly ConfigComerciodbDataRow As DataRow

    Private ReadOnly CommandSQL As OleDbCommand

    Private ReadOnly ClientesdbAdapter As New OleDbDataAdapter("Select * from Clientes order by codigo", InicioCarga.dbConnection)
    Private ReadOnly ClientesdbDataset As New DataSet
    Private ReadOnly ClientesdbDatatable As New DataTable
    Private ClientesdbDataRow As DataRow

    Private ReadOnly TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", InicioCarga.dbConnection)
    Private ReadOnly TPagosdbDataset As New DataSet
    Private ReadOnly TPagosdbDatatable As New DataTable
    Private ReadOnly TPagosdbDataRow As DataRow
    ''' <summary>
    ''' Print state: line position starts at 0, and both the copy count and the page number start at
    ''' 1.
    ''' </summary>
    Private linea As Integer = 0
    Private copias As Integer = 1
    Private nroPagina As Integer = 1
    Private ReadOnly RegPrecioTotal2 As Decimal = 0
    Private ReadOnly Ventas As Decimal = 0
    Dim Recargo As Decimal = 0
    Dim Bonificacion As Decimal = 0
    Dim DevEnv As Decimal = 0
    Private ReadOnly TotalVenta As Decimal = 0
    Dim VueltoEfectivo As Decimal = 0
    Dim NumTicket As String = ""
    Dim Pago As Decimal = 0
    Dim Vuelto As Decimal = 0

    ''' <summary>
    ''' Each lookup table reserves index 0 for an empty entry, so a stored selection of 1 maps to
    ''' the first real value. New String(8) yields nine slots, matching the nine initializers.
    ''' </summary>
    Private ReadOnly ImpreEpson() As String = New String(8) {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    Private ReadOnly ImpreHasar() As String = New String(11) {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    Private ReadOnly ImpreNCR() As String = New String(4) {"", "NCR2008", "H715", "H615", "TM2000"}
    Private ReadOnly Puertos() As String = New String(5) {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ''' <summary>
    ''' Standard serial baud rates, with 0 at index 0 as the empty entry. For example, index 9 gives
    ''' 9600.
    ''' </summary>
    Private ReadOnly Velocidades() As Integer = New Integer(14) {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}

    Dim TotalNeto As Decimal = 0
    Dim TotalIVA As Decimal = 0
    Dim CantArticulos As Single = 0
    Private PagoRows() As DataRow
    Private DocRows() As DataRow
    ''' <summary>
    ''' In VB, (2) declares upper bound 2, so each of these parallel arrays has three slots, indexed
    ''' 0 to 2.
    ''' </summary>
    Public Tpago(2) As Byte
    Public TpagoCadena(2) As String
    Public Pagos(2) As Decimal
    Public Saldos(2) As Decimal
    Public TotalVentas(2) As Decimal
    Public Ventas2(2) As Decimal
    ''' <summary>
    ''' Defaults to the moment the form instance is created, not when it is shown.
    ''' </summary>
    Public FechaRegistro As DateTime = Now
    Public CodTipopagos(2) As Integer
    Public Vueltos(2) As Decimal
    Public CodTipoFactura As Integer
    Private ReadOnly SaldoClienteActual As String = ""
    Public NotaDeCredito As Boolean

    ''' <summary>
    ''' InitializeComponent creates the designer-defined controls. The data fields above are already
    ''' initialized by this point.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on explicit disposal (disposing True), not on a
            ' finalizer pass.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

End Class
