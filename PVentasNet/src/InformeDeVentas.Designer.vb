<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformeDeVentas
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents JrBtnNet19 As JRBtnNets.JRBtnNet
    Friend WithEvents TotalOtros As JRBtnNets.JRBtnNet
    Friend WithEvents NroOtros As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet12 As JRBtnNets.JRBtnNet
    Friend WithEvents TotalCorr As JRBtnNets.JRBtnNet
    Friend WithEvents NroCorr As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet9 As JRBtnNets.JRBtnNet
    Friend WithEvents TotalEfect As JRBtnNets.JRBtnNet
    Friend WithEvents NroEfect As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet6 As JRBtnNets.JRBtnNet
    Friend WithEvents TotalVentas As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet4 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet3 As JRBtnNets.JRBtnNet
    Friend WithEvents OperacionesVentas As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet20 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet16 As JRBtnNets.JRBtnNet
    Friend WithEvents TotalCC As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet31 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet32 As JRBtnNets.JRBtnNet
    Friend WithEvents NroCC As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet34 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet18 As JRBtnNets.JRBtnNet
    Friend WithEvents TotalDev As JRBtnNets.JRBtnNet
    Friend WithEvents NroDev As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet24 As JRBtnNets.JRBtnNet
    Friend WithEvents TotalBon As JRBtnNets.JRBtnNet
    Friend WithEvents NroBon As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet27 As JRBtnNets.JRBtnNet
    Friend WithEvents TotalRecargos As JRBtnNets.JRBtnNet
    Friend WithEvents NroRecargos As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet35 As JRBtnNets.JRBtnNet
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Clientes As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Vendedores As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet37 As JRBtnNets.JRBtnNet
    Friend WithEvents TotalNeto As JRBtnNets.JRBtnNet
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Dia As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Mes As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Año As System.Windows.Forms.DateTimePicker
    Friend WithEvents diario As System.Windows.Forms.RadioButton
    Friend WithEvents mensual As System.Windows.Forms.RadioButton
    Friend WithEvents anual As System.Windows.Forms.RadioButton
    Friend WithEvents Cajas As System.Windows.Forms.ComboBox
    Friend WithEvents ImprimirInforme As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet21 As JRBtnNets.JRBtnNet
    Friend WithEvents TotalIVA As JRBtnNets.JRBtnNet
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Private ReadOnly PagosdbAdapter As New System.Data.OleDb.OleDbDataAdapter("Select Pagos.*, TiposDePagos.TiposDePago from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "# order by Fecha, CodVenta", InicioCarga.dbConnection)
    Private ReadOnly PagosdbDataset As New System.Data.DataSet
    Private ReadOnly PagosdbDatatable As New System.Data.DataTable
    Private ReadOnly PagosdbDataRow As System.Data.DataRow

    Private ReadOnly TPagosdbAdapter As New System.Data.OleDb.OleDbDataAdapter("Select * from TiposDePagos order by codigo", InicioCarga.dbConnection)
    Private ReadOnly TPagosdbDataset As New System.Data.DataSet
    Private ReadOnly TPagosdbDatatable As New System.Data.DataTable
    Private ReadOnly TPagosdbDataRow As System.Data.DataRow

    Private ReadOnly SumaTotalAdapter As New System.Data.OleDb.OleDbDataAdapter("Select sum(Pagos.pago) as Total from Pagos where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", InicioCarga.dbConnection)
    Private ReadOnly SumaTotalDataTable As New System.Data.DataTable


    Private ReadOnly TotalVentasAdapter As New System.Data.OleDb.OleDbDataAdapter("select distinct codventa from pagos where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", InicioCarga.dbConnection)
    Private ReadOnly TotalVentasDataTable As New System.Data.DataTable

    Private ReadOnly PagosDeudasClientesdbAdapter As New System.Data.OleDb.OleDbDataAdapter
    Private ReadOnly PagosDeudasClientesdbDataset As New System.Data.DataSet
    Private ReadOnly PagosDeudasClientesdbDatatable As New System.Data.DataTable
    Private ReadOnly PagosDeudasClientesdbDataRow As System.Data.DataRow

    Private ReadOnly SumaDeudasClientesdbAdapter As New System.Data.OleDb.OleDbDataAdapter
    Private ReadOnly SumaDeudasClientesdbDataset As New System.Data.DataSet
    Private ReadOnly SumaDeudasClientesdbDatatable As New System.Data.DataTable
    Private ReadOnly SumaDeudasClientesdbDataRow As System.Data.DataRow

    Dim Total As Decimal
    Dim Dia1 As DateTime = Now
    Dim Dia2 As DateTime = Now

    Private ReadOnly ConfiguracionCajadbAdapter As New System.Data.OleDb.OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New System.Data.DataSet
    Private ReadOnly ConfiguracionCajadbDataTable As New System.Data.DataTable
    Private ReadOnly ConfiguracionCajadbDataRow As System.Data.DataRow

    Dim linea_actual As Integer = 0
    Dim pagina As Integer = 1
    Dim copias As Integer = 1


End Class
