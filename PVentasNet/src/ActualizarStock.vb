' Declares the controls and data-access state of a Windows Forms screen: combo boxes, text boxes,
' check boxes, a data grid, two print documents with print and preview dialogs, and OleDb
' adapters, each paired with its own DataSet and DataTable. The adapters with fixed queries read
' lookup lists (rubros, marcas, envases, secciones, distinct article descriptions), suppliers,
' supplier payments and documents, all through the shared InicioCarga.dbConnection. No query runs
' here; an adapter only reaches the database when Fill is called on it. The constructor builds the
' controls and Dispose releases them.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ActualizarStock
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new instance to
    ''' one of these fields moves the attached handlers to the new object.
    ''' </summary>
    Friend WithEvents JrBtnNet17 As JRBtnNets.JRBtnNet
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Rubro As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Marca As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Proveedor As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Envase As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Descripcion As System.Windows.Forms.ComboBox
    Friend WithEvents SumaResta As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Valor As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet15 As JRBtnNets.JRBtnNet
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ImprimirArticulos As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Operador As System.Windows.Forms.ComboBox
    Friend WithEvents ValorStock As System.Windows.Forms.TextBox
    Friend WithEvents StockMinCheck As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Seccion As System.Windows.Forms.ComboBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog

    Friend WithEvents stockmin As System.Windows.Forms.CheckBox

    Friend WithEvents stock As System.Windows.Forms.CheckBox
    Friend WithEvents StockPrecio As JRBtnNets.JRBtnNet
    Friend WithEvents JRBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents ExportarAExcel As System.Windows.Forms.Button
    Friend WithEvents StockCosto As JRBtnNets.JRBtnNet
    Friend WithEvents ImprimirFormulario As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button

    ''' <summary>
    ''' Created without a select command, so a SelectCommand must be assigned before Fill is called;
    ''' the same holds for the other adapters declared with no query.
    ''' </summary>
    Private ReadOnly dbAdapter As New OleDbDataAdapter

    Private ReadOnly dbDataSet As New DataSet
    Private ReadOnly dbDataTable As New DataTable
    Private ReadOnly TotaldbAdapter As New OleDbDataAdapter
    Private ReadOnly TotaldbDataSet As New DataSet
    Private ReadOnly TotaldbDataTable As New DataTable
    Private Totalregistros As Long
    Private RegistroActual As Long
    Private ReadOnly vali As New Validar

    ''' <summary>
    ''' Field initializers run when the form is constructed, so InicioCarga.dbConnection is read at
    ''' that moment. It must already be assigned then, or these adapters are left without a
    ''' connection.
    ''' </summary>
    Private ReadOnly RubrosdbAdapter As New OleDbDataAdapter("Select * from Rubros order by rubro", InicioCarga.dbConnection)
    Private ReadOnly RubrosdbDataset As New DataSet
    Private ReadOnly RubrosdbDatatable As New DataTable
    Private ReadOnly RubrosdbDataRow As DataRow

    Private ReadOnly MarcasdbAdapter As New OleDbDataAdapter("Select * from Marcas order by Marca", InicioCarga.dbConnection)
    Private ReadOnly MarcasdbDataset As New DataSet
    Private ReadOnly MarcasdbDatatable As New DataTable
    Private ReadOnly MarcasdbDataRow As DataRow

    Private ReadOnly EnvasesdbAdapter As New OleDbDataAdapter("Select * from Envases order by Envase", InicioCarga.dbConnection)
    Private ReadOnly EnvasesdbDataset As New DataSet
    Private ReadOnly EnvasesdbDatatable As New DataTable
    Private ReadOnly EnvasesdbDataRow As DataRow

    ''' <summary>
    ''' Distinct lists each description once, even when several Articulos rows share it.
    ''' </summary>
    Private ReadOnly DescripciondbAdapter As New OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", InicioCarga.dbConnection)
    Private ReadOnly DescripciondbDataset As New DataSet
    Private ReadOnly DescripciondbDatatable As New DataTable
    Private ReadOnly DescripciondbDataRow As DataRow

    Private ReadOnly SeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Private ReadOnly SeccionesdbDataset As New DataSet
    Private ReadOnly SeccionesdbDatatable As New DataTable
    Private ReadOnly SeccionesdbDataRow As DataRow

    ''' <summary>
    ''' Same query as the Secciones adapter, but with its own DataSet and DataTable, so filling one
    ''' does not replace the rows held by the other.
    ''' </summary>
    Private ReadOnly SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Private ReadOnly SelSeccionesdbDataset As New DataSet
    Private ReadOnly SelSeccionesdbDatatable As New DataTable
    Private ReadOnly SelSeccionesdbDataRow As DataRow

    Private CodigoSeccion As String

    ''' <summary>
    ''' Has no command text or connection yet; both must be set before it is executed.
    ''' </summary>
    Private ReadOnly cmd As New OleDbCommand


#Region "Facturas"
    '//////////////////////////PROVEEDOR

    Private linea_actual As Integer = 0
    Private linea_producto As Integer = 0
    Private ReadOnly pagina As Integer = 1
    Private copias As Integer = 1
    ''' <summary>
    ''' Read once, when this form instance is created, so later changes to the setting do not affect
    ''' an open form.
    ''' </summary>
    Private ReadOnly MC As Integer = My.MySettings.Default.MC

    ''' <summary>
    ''' A VB array declared with bound 2 has three elements, indexed 0 to 2; the four arrays here
    ''' share that size.
    ''' </summary>
    Private ReadOnly Tpago(2) As Byte
    Private ReadOnly TpagoCadena(2) As String
    Private ReadOnly Pagos(2) As Decimal
    Private ReadOnly Saldos(2) As Decimal

    ''' <summary>
    ''' Only payments with a supplier code above zero are loaded, newest payment date first.
    ''' </summary>
    Private ReadOnly PagosDeudasProveedoresdbAdapter As New OleDbDataAdapter("Select * from PagosDeudasProveedores where CodProveedor > 0 order by FechaPago desc", InicioCarga.dbConnection)
    Private ReadOnly PagosDeudasProveedoresdbDataset As New DataSet
    Private ReadOnly PagosDeudasProveedoresdbDatatable As New DataTable
    Private ReadOnly PagosDeudasProveedoresdbDataRow As DataRow

    Private ReadOnly SumaDeudasProveedoresdbAdapter As New OleDbDataAdapter
    Private ReadOnly SumaDeudasProveedoresdbDataset As New DataSet
    Private ReadOnly SumaDeudasProveedoresdbDatatable As New DataTable
    Private ReadOnly SumaDeudasProveedoresdbDataRow As DataRow

    Private ReadOnly Total As Decimal

    Private ReadOnly ProveedoresdbAdapter As New OleDbDataAdapter("Select * from Proveedores order by codigo", InicioCarga.dbConnection)
    Private ReadOnly ProveedoresdbDataset As New DataSet
    Private ReadOnly ProveedoresdbDatatable As New DataTable
    Private ProveedoresdbDataRow As DataRow

    Private ReadOnly DeudasProveedoresdbAdapter As New OleDbDataAdapter
    Private ReadOnly DeudasProveedoresdbDataset As New DataSet
    Private ReadOnly DeudasProveedoresdbDatatable As New DataTable
    Private ReadOnly DeudasProveedoresdbDataRow As DataRow

#End Region 'FIN ACTUALIZAR PROVEEDOR

#Region "Comprobantes"

    Private linea As Integer = 0
    Private nroPagina As Integer = 1

    ''' <summary>
    ''' Loads every row and column of Documentos with no filter or ordering.
    ''' </summary>
    Private ReadOnly DocumentosCajadbAdapter2 As New OleDbDataAdapter("select * from Documentos", InicioCarga.dbConnection)
    Private ReadOnly DocumentosCajadbDataSet2 As New DataSet
    Private ReadOnly DocumentosCajadbDataTable2 As New DataTable
    Private ReadOnly DocumentosCajadbDataRow2 As DataRow
    Private ReadOnly PagoRows As DataRow()
    Private DocRows As DataRow()

    Private SubTotal As Decimal = 0

#End Region 'FIN EMITIR COMPROBANTE

    ''' <summary>
    ''' Field initializers, including all the adapters above, have already run when
    ''' InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from finalization, and the component
            ' container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
