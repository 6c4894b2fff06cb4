' Declares the main form as a designer-generated partial class: the constructor builds the
' controls and Dispose releases them. The form holds menu items, a status strip, a timer and
' custom buttons. It also keeps OleDb adapters over the shared InicioCarga.dbConnection for the
' ConfiguracionCaja, ConfigComercio and Vendedores tables, each paired with its own DataSet and
' DataTable. Fixed lookup tables of printer model names, port names and numeric values sit
' alongside them.
Imports System.Data.OleDb
Imports Impresoras
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Data
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Deployment.Application
Imports System.Management
Imports JRBtnNets

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Principal
    Inherits System.Windows.Forms.Form
#Region " Código generado por el Diseñador de Windows Forms "

    ''' <summary>
    ''' The field initializers below run before this body, so the adapters and lookup tables already
    ''' exist when InitializeComponent creates and wires the designer controls.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False when called from the finalizer, and then managed components are left
        ' alone; components stays Nothing when the designer added nothing needing a container,
        ' hence the null check.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whichever branch was taken, so the form's own handle and child
        ' controls are always released.
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses; these
    ''' first three items are Public, so other classes can reach them directly.
    ''' </summary>
    Public WithEvents Caja As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Planillas As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Clientes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuInformeGeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolContador As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Estado As System.Windows.Forms.StatusStrip
    Friend WithEvents DireccionBD As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NivelUser As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents UBasico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UMedio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UAlto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Link As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BarraAsitente As JRBtnNets.JRBtnNet
    Friend WithEvents Contador As JRBtnNets.JRBtnNet
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mensajes As System.Windows.Forms.Label


#End Region
    'Declarar Dataset para alimentar los grid
    Private ReadOnly MaximoCajadbAdapter As New System.Data.OleDb.OleDbDataAdapter("select max(NroCaja) as Maximo from ConfiguracionCaja", InicioCarga.dbConnection)
    ''' <summary>
    ''' ReadOnly covers all three names here and fixes only the references, so the DataSet and
    ''' DataTable can still be filled; the max query yields one row whose Maximo is DBNull when the
    ''' table is empty.
    ''' </summary>
    Private ReadOnly MaximoCajadbDataset As New System.Data.DataSet, MaximoCajadbDataTable As New System.Data.DataTable, MaximoCajadbDataRow As System.Data.DataRow
    ''' <summary>
    ''' Each adapter reads InicioCarga.dbConnection when the form is constructed, so that connection
    ''' must already be assigned before Principal is created.
    ''' </summary>
    Private ReadOnly ConfiguracionCajadbAdapter As New System.Data.OleDb.OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New System.Data.DataSet, ConfiguracionCajadbDataTable As New System.Data.DataTable
    Private ConfiguracionCajadbDataRow As System.Data.DataRow
    Private ReadOnly ConfigComerciodbAdapter As New System.Data.OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", InicioCarga.dbConnection)
    Private ReadOnly ConfigComerciodbDataset As New System.Data.DataSet, ConfigComerciodbDatatable As New System.Data.DataTable
    Private ConfigComerciodbDataRow As System.Data.DataRow
    Private ReadOnly VendedoresdbAdapter As New System.Data.OleDb.OleDbDataAdapter("Select * from Vendedores order by Nombre", InicioCarga.dbConnection)
    Private ReadOnly VendedoresdbDataset As New System.Data.DataSet, VendedoresdbDatatable As New System.Data.DataTable
    Private ReadOnly VendedoresdbDataRow As System.Data.DataRow
    Private ReadOnly cmd As New OleDbCommand
    ''' <summary>
    ''' Index 0 in each lookup table is an empty entry, so real entries start at position 1; some
    ''' model names repeat, so a name search finds only the first matching position.
    ''' </summary>
    Private ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    Private ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    Private ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}
    Private ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ''' <summary>
    ''' Like Puertos, this table starts with a placeholder at index 0, so real values start at index
    ''' 1.
    ''' </summary>
    Private ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}
    ''' <summary>
    ''' Built as a field initializer with each form, so an exception while creating this control
    ''' surfaces from the Principal constructor.
    ''' </summary>
    Private ReadOnly axEPSON As New AxPelviZo.AxPrinterFiscal


End Class
