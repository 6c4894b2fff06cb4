Imports System.Data.OleDb.OleDbException

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeudasClientes
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the components throws, so the
        ' form's own handles are still released.
        Try
            ' components stays Nothing when the designer has put nothing in it. Managed objects
            ' are only disposed when disposing is True, not on the finalizer path.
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
    ''' Each of these arrays has an upper bound of 2, so it holds three elements, indices 0 to 2.
    ''' </summary>
    Private ReadOnly Tpago(2) As Byte   ' Array para almacenar los Tipos de Pagos
    Private ReadOnly TpagoCadena(2) As String
    Private ReadOnly Pagos(2) As Decimal
    Private ReadOnly Saldos(2) As Decimal
    ''' <summary>
    ''' Field initializers run when the form is constructed, before InitializeComponent.
    ''' dbConnection must therefore be set before a DeudasClientes is created, or every adapter here
    ''' is built with no usable connection.
    ''' </summary>
    Private ReadOnly ClientesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Clientes where saldo > 0 order by saldo desc", dbConnection)
    ' Crear el dataset.
    Private ReadOnly ClientesdbDataset As New DataSet
    ' Crear el datatable.
    Private ReadOnly ClientesdbDatatable As New DataTable
    ' Crear el datarow.
    Private ReadOnly ClientesdbDataRow As DataRow
    'Crear un adaptador de datos  del Maestro de ordenes
    Private ReadOnly SaldoClientesdbAdapter As New OleDb.OleDbDataAdapter
    ' Crear el dataset.
    Private ReadOnly SaldoClientesdbDataset As New DataSet
    ' Crear el datatable.
    Private ReadOnly SaldoClientesdbDatatable As New DataTable
    ' Crear el datarow.			
    Private ReadOnly SaldoClientesdbDataRow As DataRow
    ''' <summary>
    ''' ReadOnly fixes only which command object the field holds. Its CommandText, Connection and
    ''' parameters can still be changed.
    ''' </summary>
    Private ReadOnly cmd As New OleDb.OleDbCommand
    Private ReadOnly cmd1 As New OleDb.OleDbCommand
    Private Total As Decimal
    Private ReadOnly vali As New Validar
    ' caja diaria
    Private ReadOnly CajadbAdapter As New OleDb.OleDbDataAdapter("Select * from Caja where NroCaja=" & NroCaja & " order by nroorden, fecha", dbConnection)
    ''' <summary>
    ''' The Caja query above joins in NroCaja as text when the form is constructed. A later change
    ''' to NroCaja does not reach that adapter on this form instance.
    ''' </summary>
    Private ReadOnly CajadbDataset As New DataSet
    Private ReadOnly CajadbDatatable As New DataTable
    Private ReadOnly CajadbDataRow As DataRow
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Articulos
    Private ReadOnly ArticulosdbAdapter As New OleDb.OleDbDataAdapter("Select * from Articulos order by codbarras", dbConnection)
    Private ReadOnly ArticulosdbDataset As New DataSet
    Private ReadOnly ArticulosdbDatatable As New DataTable
    Private ReadOnly ArticulosdbDataRow As DataRow
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Crear un adaptador de la configuracion del comercio
    Private ReadOnly ConfigComerciodbAdapter As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
    ' Crear el dataset.
    Private ReadOnly ConfigComerciodbDataset As New DataSet
    ' Crear el datatable.
    Private ReadOnly ConfigComerciodbDatatable As New DataTable
    ' Crear el datarow.
    Private ReadOnly ConfigComerciodbDataRow As DataRow
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Configuraciones 
    ' Crear el Adaptador para Configuraciones 
    Private ReadOnly ConfiguracionCajadbAdapter As New OleDb.OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    ' Crear el dataset.
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    ' Crear el datatable.
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    ' Crear el datarow.
    Private ConfiguracionCajadbDataRow As DataRow
    '''''''''''''''''''''''''''''''''''
    ' Documentos a imprimir
    ' Crear un adaptador
    Private ReadOnly DocumentosCajadbAdapter As New OleDb.OleDbDataAdapter("select * from Documentos", dbConnection)
    ' Crear el dataset.
    Private ReadOnly DocumentosCajadbDataSet As New DataSet
    ' Crear el datatable.
    Private ReadOnly DocumentosCajadbDataTable As New DataTable
    ' Crear el datarow.
    Private ReadOnly DocumentosCajadbDataRow As DataRow
    '''''''''''''''''''''''''''''''
    ' para el Comprobante de pago de deudas
    'Crear un adaptador
    Private ReadOnly DocumentosCajadbAdapter2 As New OleDb.OleDbDataAdapter("select TipoDocumento from Documentos", dbConnection)
    ' Crear el dataset.
    Private ReadOnly DocumentosCajadbDataSet2 As New DataSet
    ' Crear el datatable.
    Private ReadOnly DocumentosCajadbDataTable2 As New DataTable
    ' Crear el datarow.
    Private ReadOnly DocumentosCajadbDataRow2 As DataRow
    '''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Crear un adaptador con la tabla tipos de pagos
    Private ReadOnly TPagosdbAdapter As New OleDb.OleDbDataAdapter("Select * from TiposDePagos order by codigo", dbConnection)
    ' Crear el dataset.
    Private ReadOnly TPagosdbDataset As New DataSet
    ' Crear el datatable.
    Private ReadOnly TPagosdbDatatable As New DataTable
    ' Crear el datarow.
    Private ReadOnly TPagosdbDataRow As DataRow
    Private ReadOnly CommandSQL As OleDb.OleDbCommand
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' NroLineas impresas
    Private copias As Integer = 1
    ''' <summary>
    ''' These counters are fields, so their values survive from one call to the next on the same
    ''' form instance.
    ''' </summary>
    Private linea As Integer = 0
    Private nroPagina As Integer = 1
    Private NumTicket As String = ""
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    ''' <summary>
    ''' As in the Epson list, index 0 holds an empty string, so model entries start at index 1.
    ''' </summary>
    Private ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    ''' <summary>
    ''' Duplicate names across these lists are allowed. Only the position within each array matters.
    ''' </summary>
    Private ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}

    ''' <summary>
    ''' Index 0 is empty, so port index 1 maps to COM1 and index 5 to COM5.
    ''' </summary>
    Private ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ''' <summary>
    ''' Index 0 holds 0. A stored index of 9 gives 9600 and 14 gives 115200.
    ''' </summary>
    Private ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}
    Private TotalNeto As Decimal = 0.0
    Private TotalIVA As Decimal = 0.0
    Private SaldoFinal As String = ""
    Private linea_producto As Integer = 0
    Private dbDataTable As New DataTable
    Private Titulo As String = ""
    Private ReadOnly PagoRows() As DataRow
    Private DocRows() As DataRow
    Private ReadOnly AxPrinterFiscal1 As New AxPelviZo.AxPrinterFiscal

    ''' <summary>
    ''' The field initializers above have already run when InitializeComponent is called, so the
    ''' adapters and tables exist before any control is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
