' Declares the controls and data state of a purchase-entry form that opens as an MDI child of the
' Principal form. Field initializers build OleDb adapters over the shared dbConnection for the
' current register's Compras rows, the article catalogue with its lookup tables, HistoricoCompras,
' ConfiguracionCaja and ConfigComercio. Each adapter has its own DataSet, DataTable and
' current-row field. The Reg fields hold one record's values while it is being worked on.
Option Explicit On

Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class CajaCompras
    Inherits System.Windows.Forms.Form

#Region "Código generado por el Diseñador de Windows Forms "
    ''' <summary>
    ''' Field initializers run right after MyBase.New and before InitializeComponent. The adapters'
    ''' query text is therefore built from NroCaja, Divisa() and dbConnection at that moment, so
    ''' these must be ready before the form is created.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        MdiParent = My.Forms.Principal
        My.Forms.Principal.Show()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on an explicit Dispose (Disposing True), not during
        ' finalization. The base form is disposed in both cases.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ToolTip1 is not declared WithEvents, so Handles clauses cannot attach to its events.
    ''' </summary>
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
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents JRBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents Compradores As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet5 As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet8 As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet9 As JRBtnNets.JRBtnNet
    Friend WithEvents LabelJR10 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet12 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents Compra As JRBtnNets.JRBtnNet
    Friend WithEvents Articulos As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet16 As JRBtnNets.JRBtnNet
    Friend WithEvents ActualizarStock As System.Windows.Forms.CheckBox
    Friend WithEvents ActualizarCostosyPrecios As System.Windows.Forms.CheckBox
    Friend WithEvents JrBtnNet2 As JRBtnNets.JRBtnNet
    Friend WithEvents ImprimirListado As System.Windows.Forms.CheckBox
    Friend WithEvents JrBtnNet18 As JRBtnNets.JRBtnNet
    Friend WithEvents ImprimirPedido As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ImagenPic As System.Windows.Forms.PictureBox
    Friend WithEvents Items As JRBtnNets.JRBtnNet
    Friend WithEvents StockIndirecto As System.Windows.Forms.CheckBox
    Friend WithEvents JrBtnNet3 As JRBtnNets.JRBtnNet
    Friend WithEvents ElijeFechaCaducidad As System.Windows.Forms.DateTimePicker
    Friend WithEvents VerCaducidad As System.Windows.Forms.CheckBox
    Friend WithEvents JRBtnNet6 As JRBtnNets.JRBtnNet
    Friend WithEvents LabelJR21 As JRBtnNets.JRBtnNet
    Friend WithEvents PanelPrincipal As System.Windows.Forms.Panel
#End Region

    ''' <summary>
    ''' The query is fixed at construction, so a later change to NroCaja does not change which rows
    ''' are read. Rows come back in NroOrden order. codprecio joins the operation code, the Divisa()
    ''' text and the price in Access's Standard format. For example, operation C, currency text $
    ''' and price 1234.5 give C $ 1,234.50 under a US locale.
    ''' </summary>
    Dim CajadbAdapter As New OleDbDataAdapter("select *, ( codoperacion + ' ' + '" & Divisa() & "' + FORMAT(preciocompra,'Standard')) as codprecio from Compras where NroCaja=" & NroCaja & " order by NroOrden", dbConnection)
    ''' <summary>
    ''' Inner joins drop any article that lacks a matching Rubros, Marcas, Envases or Unidades row.
    ''' In Access SQL, &amp; converts cantidadxunidad to text before joining it. With + it would be
    ''' treated as a number.
    ''' </summary>
    Dim ArticulosdbAdapter As New OleDbDataAdapter("select (rubros.rubro  + ' ' + marcas.marca + ' ' + Articulos.descripcion + ' ' + Envases.Envase + ' ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.*, Rubros.Rubro, Marcas.Marca, Envases.Envase, Unidades.Unidad from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro", dbConnection)
    Dim HistoricodbAdapter As New OleDbDataAdapter("Select * from HistoricoCompras", dbConnection)
    Dim ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Dim ConfigComerciodbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)

    ''' <summary>
    ''' Each adapter fills its own DataSet, so refilling one table leaves the others untouched.
    ''' </summary>
    Dim CajadbDataset As New DataSet
    Dim ArticulosdbDataset As New DataSet
    Dim HistoricodbDataset As New DataSet
    Dim ConfiguracionCajadbDataset As New DataSet
    Dim ConfigComerciodbDataset As New DataSet

    Dim CajadbDataTable As New DataTable
    Dim ArticulosdbDatatable As New DataTable
    Dim HistoricodbDataTable As New DataTable
    Dim ConfiguracionCajadbDataTable As New DataTable
    Dim ConfigComerciodbDatatable As New DataTable

    ''' <summary>
    ''' These row references stay Nothing until a row is selected or created, so they must be
    ''' checked before use.
    ''' </summary>
    Dim ConfiguracionCajadbDataRow As DataRow
    Dim CajadbDataRow As DataRow
    Dim ArticulosdbDataRow As DataRow
    Dim HistoricodbDataRow As DataRow
    Dim ConfigComerciodbDataRow As DataRow

    Dim cmd As New OleDbCommand
    Dim vali As New Validar

    ''' <summary>
    ''' The Reg fields carry the values of one purchase line or article between the screen and the
    ''' tables.
    ''' </summary>
    Dim RegFecha As DateTime
    Dim RegCodigo As String
    Dim RegCodBarras As String
    Dim RegCodTipo As Integer
    Dim RegRubro As String
    Dim RegSeccion As String
    Dim RegCodMarca As Long
    Dim RegMarca As String
    Dim RegDescripcion As String
    Dim RegProducto As String
    Dim RegCodUnidad As Integer
    Dim RegUnidad As String
    Dim RegContenido As String
    ''' <summary>
    ''' Quantities, stock and percentages use Single, while money values use Decimal. Amounts stay
    ''' exact, but quantity arithmetic can show floating-point rounding.
    ''' </summary>
    Dim RegStock As Single
    Dim RegPorcentaje As Single
    Dim RegCosto As Decimal
    Dim RegPrecioUnitario As Decimal
    Dim RegCantidad As Single
    Dim RegPrecioCompra As Decimal
    Dim RegCodOperacion As Char
    Dim RegCodDocumento As Short
    Dim RegTipoFactura As String
    Dim RegCodImpresionFactura As String
    Dim RegNroDeVenta As Long
    Dim RegCodVendedor As Long
    Dim RegSubTotal As Decimal
    Dim RegNroOrden As Long
    ''' <summary>
    ''' RegNroVenta starts at 1, while RegNroDeVenta starts at the Long default of 0.
    ''' </summary>
    Dim RegNroVenta As Long = 1
    Dim RegIVA As Single
    ''' <summary>
    ''' These flags start as False until code sets them.
    ''' </summary>
    Dim Res As Boolean
    Dim Modo As Boolean
    Dim SelModo As Boolean
    Dim Local As Boolean
    Dim Digitos As String = "24"
    Dim linea As Integer = 0
    Dim copias As Integer = 1
    Dim nroPagina As Integer = 1
End Class
