' Declares the designer-generated half of a Windows Forms sales till form: its controls, its OleDb
' adapters, its DataSet and DataTable holders, and the working fields used while a sale is built
' and printed. Every adapter is built in a field initializer from InicioCarga.dbConnection, so
' InicioCarga must hold an open-ready connection, a Divisa and a NroCaja before the form is
' created. The constructor runs InitializeComponent, then attaches the form as an MDI child of
' Principal and shows Principal. Dispose releases the designer component container before handing
' off to the base form.
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CajaVentas
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents BuffCodigo As System.Windows.Forms.TextBox
    Public WithEvents BuffContenido As System.Windows.Forms.TextBox
    Public WithEvents BuffUnidad As System.Windows.Forms.TextBox
    Public WithEvents BuffPrecio As System.Windows.Forms.TextBox
    Public WithEvents BuffPrecioUnidad As System.Windows.Forms.TextBox
    Public WithEvents BuffStock As System.Windows.Forms.TextBox
    Public WithEvents BuffArticulo As System.Windows.Forms.TextBox
    Public WithEvents Porcentaje As System.Windows.Forms.TextBox
    Public WithEvents BuffCantidad As System.Windows.Forms.TextBox
    Public WithEvents CodigoOperacion As System.Windows.Forms.ComboBox
    Public WithEvents BotArticulos As System.Windows.Forms.Button
    Public WithEvents CodigoBarras As System.Windows.Forms.TextBox
    Public WithEvents Label110 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label111 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label

#Region "Variables"

    ''' <summary>
    ''' Friend controls are reachable from the form's other partial code and from the same assembly,
    ''' unlike the Public controls above.
    ''' </summary>
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents JRBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet5 As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet8 As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet9 As JRBtnNets.JRBtnNet
    Friend WithEvents labelJR10 As JRBtnNets.JRBtnNet
    Friend WithEvents LabelJR11 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet12 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents NumeroVenta As JRBtnNets.JRBtnNet
    Friend WithEvents ContadorArticulos As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet16 As JRBtnNets.JRBtnNet
    Friend WithEvents Vendedores As JRBtnNets.JRBtnNet
    ''' <summary>
    ''' The check boxes are plain controls here, and their Checked state is what other code reads.
    ''' </summary>
    Friend WithEvents ActualizarStock As System.Windows.Forms.CheckBox
    Friend WithEvents ImprimirComprobante As System.Windows.Forms.CheckBox
    Friend WithEvents JrBtnNet3 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet18 As JRBtnNets.JRBtnNet
    Friend WithEvents ImagenPic As System.Windows.Forms.PictureBox
    Friend WithEvents ContadorItems As JRBtnNets.JRBtnNet
    Friend WithEvents ImagenPicLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.Label
    Friend WithEvents JrBtnNet2 As JRBtnNets.JRBtnNet
    ''' <summary>
    ''' The serial port is declared alongside the form controls, so it is created and released
    ''' together with them.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Dolares As System.Windows.Forms.CheckBox
    Friend WithEvents PararEnPrecios As System.Windows.Forms.CheckBox
    Friend WithEvents USADolar As System.Windows.Forms.TextBox
    Friend WithEvents LabelJR21 As JRBtnNets.JRBtnNet
    Friend WithEvents Totalizador As JRBtnNets.JRBtnNet
    ''' <summary>
    ''' Printing goes through this PrintDocument, and PrintDialog1 can be used to pick a printer for
    ''' it.
    ''' </summary>
    Friend WithEvents ImprimirPresupuesto As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents LabelJR22 As JRBtnNets.JRBtnNet

    Friend WithEvents DeudaTotal As System.Windows.Forms.TextBox
    Friend WithEvents Deuda As System.Windows.Forms.TextBox
    Friend WithEvents DocumCliente As System.Windows.Forms.TextBox
    Friend WithEvents Cliente As System.Windows.Forms.TextBox
    Friend WithEvents CodigoCliente As System.Windows.Forms.TextBox
    Friend WithEvents PanelCliente As System.Windows.Forms.Panel
    Friend WithEvents PanelPrincipal As System.Windows.Forms.Panel
    Friend WithEvents PanelPrecios As System.Windows.Forms.Panel

    ''' <summary>
    ''' The SQL text is fixed when the form is constructed, so a later change to InicioCarga.NroCaja
    ''' or Divisa does not affect this form. The computed codprecio column joins the operation code,
    ''' the currency text and the price in Access's 'Standard' format; for example code V, currency
    ''' $ and price 1234.5 give V $ 1,234.50, with separators following the machine's locale.
    ''' </summary>
    Private ReadOnly CajadbAdapter As New OleDbDataAdapter("select *, ( codoperacion + ' ' + '" & InicioCarga.Divisa & "' + Format(precioventa,'Standard')) as codprecio from Caja where NroCaja=" & InicioCarga.NroCaja & " order by NroOrden", InicioCarga.dbConnection)
    ''' <summary>
    ''' Because every join is an inner join, an article whose Rubro, Marca, Envase or Unidad code
    ''' has no matching row is left out of the result. Descripcion2 is the catalogue description
    ''' assembled from rubro, marca, description, envase, quantity per unit and unit, and the &amp;
    ''' operator turns the numeric cantidadxunidad into text.
    ''' </summary>
    Private ReadOnly ArticulosdbAdapter As New OleDbDataAdapter("select (rubros.rubro  + ' ' + marcas.marca + ' ' + Articulos.descripcion + ' ' + Envases.Envase + ' ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.*, Rubros.Rubro, Marcas.Marca, Envases.Envase, Unidades.Unidad from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro", InicioCarga.dbConnection)
    Private ReadOnly HistoricodbAdapter As New OleDbDataAdapter("Select * from Historico", InicioCarga.dbConnection)
    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)

    ''' <summary>
    ''' Ordering by RazonSocial makes the first row the alphabetically first business name.
    ''' </summary>
    Private ReadOnly ConfigComerciodbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", InicioCarga.dbConnection)

    ''' <summary>
    ''' ReadOnly fixes only these references; the sets and tables themselves are still filled and
    ''' changed at run time.
    ''' </summary>
    Private ReadOnly CajadbDataset As New DataSet
    Private ReadOnly ArticulosdbDataset As New DataSet
    Private ReadOnly HistoricodbDataset As New DataSet
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    Private ReadOnly ConfigComerciodbDataset As New DataSet

    Private ReadOnly CajadbDataTable As New DataTable
    Private ReadOnly ArticulosdbDatatable As New DataTable
    Private ReadOnly HistoricodbDataTable As New DataTable
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Private ReadOnly ConfigComerciodbDatatable As New DataTable

    ''' <summary>
    ''' These rows act as cursors onto the current record of each table and are reassigned as the
    ''' form moves between records.
    ''' </summary>
    Private ConfiguracionCajadbDataRow As DataRow
    Private CajadbDataRow As DataRow
    Private ArticulosdbDataRow As DataRow
    Private ReadOnly HistoricodbDataRow As DataRow
    Private ConfigComerciodbDataRow As DataRow

    ''' <summary>
    ''' Sellers are loaded in name order, which is the order any list built from this table will
    ''' show.
    ''' </summary>
    Private ReadOnly VendedoresdbAdapter As New OleDbDataAdapter("Select * from Vendedores order by Nombre", InicioCarga.dbConnection)
    Private ReadOnly VendedoresdbDataset As New DataSet
    Private ReadOnly VendedoresdbDatatable As New DataTable
    Private ReadOnly VendedoresdbDataRow As DataRow

    ''' <summary>
    ''' A single shared command object is reused, so its text and parameters must be set again
    ''' before each execution.
    ''' </summary>
    Private ReadOnly cmd As New OleDbCommand
    Private ReadOnly vali As New Validar()
    Private SaldoCuenta As Decimal

    ''' <summary>
    ''' The Reg fields hold the values of the article or sale line currently being handled, so that
    ''' separate steps can share them without reading the controls again.
    ''' </summary>
    Private ReadOnly RegFecha As Date
    Private ReadOnly RegCodigo As String
    Private RegCodBarras As String
    Private ReadOnly RegCodTipo As Long
    Private RegRubro, RegSeccion As String
    Private RegCodMarca As Integer
    Private ReadOnly RegMarca As String
    Private RegDescripcion As String
    Private RegProducto As String
    Private RegCodUnidad As Integer
    Private RegUnidad As String
    Private RegContenido As String
    Private RegStock As Single
    Private RegStockAux As Single
    Private RegPorcentaje As Single
    Private RegActivo As Boolean
    Private RegCosto As Decimal
    Private RegPrecioLista As Decimal
    Private RegPrecioUnitario As Decimal
    Private RegCantidad As Single
    Private RegPrecioVenta As Decimal
    Private RegCodOperacion As Char

    ''' <summary>
    ''' The ReadOnly numeric fields here receive no initializer, so they keep zero unless a
    ''' constructor sets them.
    ''' </summary>
    Private ReadOnly RegNroDeVenta As Long
    Private RegCodVendedor As Long
    Private ReadOnly RegSubTotal As Decimal
    Private RegNroOrden As Long

    ''' <summary>
    ''' This one is ReadOnly and initialised to 1, so it stays 1 for the life of the form unless a
    ''' constructor assigns it.
    ''' </summary>
    Private ReadOnly RegNroVenta As Long = 1
    Private RegIVA As Single

    Dim Res As Boolean

    Private Modo As Boolean
    Private ReadOnly SelModo As Boolean
    Private LocalBalanza As Boolean

    Dim Digitos As String = "24"
    Dim Descuento As Single

    ''' <summary>
    ''' Primero and ultimo begin False, and the Aux fields carry code, unit price, quantity and
    ''' final price between steps of entering one item.
    ''' </summary>
    Private Primero As Boolean = False
    Private ultimo As Boolean = False
    Private AuxCodigo As String
    Private AuxPrecioxUnidad As Decimal = 0
    Private AuxCantidad As Single
    Private AuxCantidadAdi As Single
    Private AuxPrecioFinal As Decimal
    Private Combo As Boolean

    Private linea As Integer = 0
    Private copias As Integer = 1
    Private nroPagina As Integer = 1
    Private ReadOnly linea_actual As Integer = 0
    Private ReadOnly pagina As Integer = 1
    Private ReadOnly copia As Integer = 0

    Private ReadOnly dbDataTable As New DataTable
    Private ReadOnly dbDataTable2 As New DataTable

#End Region

    ''' <summary>
    ''' InitializeComponent has to run first so that every declared control exists before anything
    ''' touches them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Añadir cualquier inicialización después de la llamada a InitializeComponent().

        Me.MdiParent = Principal
        ' Principal is reached through its default form instance and must be an MDI container form
        ' for the MdiParent assignment to be valid.
        Principal.Show()

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, not when the finalizer is
        ' running, and a null container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, whatever the value of disposing, so that the form's own
        ' handles are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
