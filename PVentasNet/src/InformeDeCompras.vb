' Declares a Windows Forms purchases report form: its designer controls, its print objects, and
' OleDb adapters paired with in-memory tables for supplier payments, payment types, totals and
' cash-register settings. The SQL in the field initializers embeds the current date as an Access
' date literal between # signs, so those queries are fixed to "from today onward" when the form
' instance is created, not when they are filled. The adapters that have SQL share dbConnection.
' Dispose releases the designer's component container before the base form cleans up.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InformeDeCompras
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these custom buttons through Handles clauses.
    ''' </summary>
    Friend WithEvents JrBtnNet19 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet12 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet11 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet10 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet9 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet8 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet6 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet5 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet4 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet3 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet2 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet16 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet30 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet31 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet32 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet33 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet34 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet22 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet23 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet24 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet25 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet26 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet27 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet28 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet29 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet35 As JRBtnNets.JRBtnNet
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Vendedores As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet37 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet36 As JRBtnNets.JRBtnNet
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
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Proveedor As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Cajas As System.Windows.Forms.ComboBox
    Friend WithEvents ImprimirInforme As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet21 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet38 As JRBtnNets.JRBtnNet
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet20 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet18 As JRBtnNets.JRBtnNet

    ''' <summary>
    ''' The left join keeps a payment even when its CodTipoPago has no match in TiposDePagos; the
    ''' TiposDePago column is then null. Ordering by Fecha, then CodCompra, keeps the payments of
    ''' one purchase together within a date.
    ''' </summary>
    Private ReadOnly PagosdbAdapter As New OleDbDataAdapter("Select PagosProveedores.*, TiposDePagos.TiposDePago from (PagosProveedores Left join TiposDePagos on PagosProveedores.CodTipoPago=TiposDePagos.Codigo) where PagosProveedores.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "# order by Fecha, CodCompra", dbConnection)
    Private ReadOnly PagosdbDataset As New DataSet
    Private ReadOnly PagosdbDatatable As New DataTable
    Private ReadOnly PagosdbDataRow As DataRow
    ''' <summary>
    ''' Reads every payment type, ordered by codigo.
    ''' </summary>
    Private ReadOnly TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", dbConnection)
    Private ReadOnly TPagosdbDataset As New DataSet
    Private ReadOnly TPagosdbDatatable As New DataTable
    Private ReadOnly TPagosdbDataRow As DataRow
    ''' <summary>
    ''' SQL SUM over zero matching rows returns NULL, so the Total column holds DBNull rather than
    ''' zero on a day with no payments.
    ''' </summary>
    Private ReadOnly SumaTotalAdapter As New OleDbDataAdapter("Select sum(PagosProveedores.pago) as Total from PagosProveedores where PagosProveedores.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", dbConnection)
    Private ReadOnly SumaTotalDataTable As New DataTable
    ''' <summary>
    ''' DISTINCT yields one row per purchase however many payments it has; three payments spread
    ''' over two purchases give two rows, so the row count is the number of purchases.
    ''' </summary>
    Private ReadOnly TotalComprasAdapter As New OleDbDataAdapter("select distinct CodCompra from PagosProveedores where PagosProveedores.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", dbConnection)
    Private ReadOnly TotalComprasDataTable As New DataTable

    ''' <summary>
    ''' These adapters are built without a select command, and OleDbDataAdapter.Fill fails until one
    ''' is assigned.
    ''' </summary>
    Private ReadOnly PagosDeudasProveedoresdbAdapter As New OleDbDataAdapter
    Private ReadOnly PagosDeudasProveedoresdbDataset As New DataSet
    Private ReadOnly PagosDeudasProveedoresdbDatatable As New DataTable
    Private ReadOnly PagosDeudasProveedoresdbDataRow As DataRow

    Private ReadOnly SumaDeudasProveedoresdbAdapter As New OleDbDataAdapter
    Private ReadOnly SumaDeudasProveedoresdbDataset As New DataSet
    Private ReadOnly SumaDeudasProveedoresdbDatatable As New DataTable
    Private ReadOnly SumaDeudasProveedoresdbDataRow As DataRow

    ''' <summary>
    ''' Dia1 and Dia2 take Now when the form is constructed, so they carry the time of day as well
    ''' as the date.
    ''' </summary>
    Private Total As Decimal
    Private Dia1 As Date = Now
    Private Dia2 As Date = Now


    ''' <summary>
    ''' Loads every row of ConfiguracionCaja with no filter or ordering.
    ''' </summary>
    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Private ReadOnly ConfiguracionCajadbDataRow As DataRow

    ''' <summary>
    ''' Starting values: linea_actual begins at zero, while pagina and copias begin at one.
    ''' </summary>
    Private linea_actual As Integer = 0
    Private pagina As Integer = 1
    Private copias As Integer = 1

    ''' <summary>
    ''' In VB, field initializers run before the rest of the constructor body, so the adapters and
    ''' their date-bound SQL already exist when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs if disposing the components
        ' throws.
        Try
            ' components stays Nothing when the designer adds no container-owned components. When
            ' disposing is False, the call comes from finalization and managed objects are left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form call disposes the child controls and the window handle.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
