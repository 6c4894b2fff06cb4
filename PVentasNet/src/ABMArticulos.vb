' Declares the designer half of a Windows Forms child window for maintaining articles, along with
' its data-access fields. Seven OleDb adapters, one per table, plus an eighth for distinct article
' descriptions, are built when a form instance is created. They all use the value that
' InicioCarga.dbConnection holds at that moment. Each table gets its own DataSet, DataTable and
' DataRow field. The constructor builds the controls and then attaches the form to the Principal
' MDI window.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ABMArticulos
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in the other half of the class bind to these
    ''' controls, and assigning a new control to a field moves those handlers with it.
    ''' </summary>
    Public WithEvents AddEnvase As System.Windows.Forms.Button
    Public WithEvents CodigoEnvase As System.Windows.Forms.TextBox
    Public WithEvents AddProveedor As System.Windows.Forms.Button
    Public WithEvents AddUnidad As System.Windows.Forms.Button
    Public WithEvents AddMarca As System.Windows.Forms.Button
    Public WithEvents AddRubro As System.Windows.Forms.Button
    Public WithEvents BuscarCodigo As System.Windows.Forms.Button
    Public WithEvents cmdModif As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdRefresh As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdUpdate As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Public WithEvents picButtons As System.Windows.Forms.Panel
    Public WithEvents ArticuloAGranel As System.Windows.Forms.CheckBox
    Public WithEvents CodigoProveedor As System.Windows.Forms.TextBox
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet15 As JRBtnNets.JRBtnNet
    Friend WithEvents ImagenPic As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PegarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FechaPedidoMask As System.Windows.Forms.MaskedTextBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents DateTimePickerFechaCaducidad As System.Windows.Forms.DateTimePicker
    Friend WithEvents IVASimple As System.Windows.Forms.RadioButton
    Friend WithEvents IVACompuesto As System.Windows.Forms.RadioButton
    Friend WithEvents SinIVA As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Being a Byte, this selector can only hold values from 0 to 255.
    ''' </summary>
    Private ABMSel As Byte
    Private ReadOnly vali As New Validar()
    Private ModoEdicion As Boolean
    Private Res As Boolean

    ''' <summary>
    ''' These field initializers run before the constructor body, so each adapter captures the
    ''' connection reference current at construction time. Filling through this adapter returns
    ''' articles sorted by CodBarras, while the other tables come back sorted by codigo.
    ''' </summary>
    Private ReadOnly ArticulosdbAdapter As New OleDbDataAdapter("Select * from Articulos order by CodBarras", InicioCarga.dbConnection)
    Private ReadOnly RubrosdbAdapter As New OleDbDataAdapter("Select * from Rubros order by codigo", InicioCarga.dbConnection)
    Private ReadOnly MarcasdbAdapter As New OleDbDataAdapter("Select * from Marcas order by codigo", InicioCarga.dbConnection)
    Private ReadOnly UnidadesdbAdapter As New OleDbDataAdapter("Select * from Unidades order by codigo", InicioCarga.dbConnection)
    Private ReadOnly EnvasesdbAdapter As New OleDbDataAdapter("Select * from Envases order by codigo", InicioCarga.dbConnection)
    Private ReadOnly ProveedoresdbAdapter As New OleDbDataAdapter("Select * from Proveedores order by codigo", InicioCarga.dbConnection)
    Private ReadOnly SeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by codigo", InicioCarga.dbConnection)

    ''' <summary>
    ''' The ReadOnly modifier fixes only which DataSet or DataTable object each field refers to, so
    ''' their rows and tables can still be filled and changed.
    ''' </summary>
    Private ReadOnly ArticulosdbDataset As New DataSet()
    Private ReadOnly RubrosdbDataset As New DataSet()
    Private ReadOnly MarcasdbDataset As New DataSet()
    Private ReadOnly UnidadesdbDataset As New DataSet()
    Private ReadOnly EnvasesdbDataset As New DataSet()
    Private ReadOnly ProveedoresdbDataset As New DataSet()
    Private ReadOnly SeccionesdbDataset As New DataSet()

    Private ReadOnly ArticulosdbDatatable As New DataTable()
    Private ReadOnly RubrosdbDatatable As New DataTable()
    Private ReadOnly MarcasdbDatatable As New DataTable()
    Private ReadOnly UnidadesdbDatatable As New DataTable()
    Private ReadOnly EnvasesdbDatatable As New DataTable()
    Private ReadOnly ProveedoresdbDatatable As New DataTable()
    Private ReadOnly SeccionesdbDatatable As New DataTable()

    ''' <summary>
    ''' These row fields are not ReadOnly, so each can be pointed at a different row of its table at
    ''' any time.
    ''' </summary>
    Private ArticulosdbDataRow As DataRow
    Private RubrosdbDataRow As DataRow
    Private MarcasdbDataRow As DataRow
    Private UnidadesdbDataRow As DataRow
    Private EnvasesdbDataRow As DataRow
    Private ProveedoresdbDataRow As DataRow
    Private SeccionesdbDataRow As DataRow

    ''' <summary>
    ''' DISTINCT returns one row per different Descripcion, in alphabetical order, however many
    ''' articles share it.
    ''' </summary>
    Private ReadOnly DescripciondbAdapter As New OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", InicioCarga.dbConnection)
    Private ReadOnly DescripciondbDataset As New DataSet()
    Private ReadOnly DescripciondbDatatable As New DataTable()
    Private ReadOnly DescripciondbDataRow As DataRow

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Setting MdiParent makes this a child window inside Principal, and Principal must be an
        ' MDI container or the assignment throws. Showing Principal afterwards makes the container
        ' visible, so the child has somewhere to appear.
        MdiParent = My.Forms.Principal
        My.Forms.Principal.Show()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on an explicit Dispose, when Disposing is True, and only if
        ' the designer created the container.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
