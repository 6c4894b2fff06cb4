<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorListados
    Inherits System.Windows.Forms.Form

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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.ConfigComercioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ventasDataSet = New PVentasNet.ventasDataSet()
        Me.SeccionesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.ArticulosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ArticulosTableAdapter = New PVentasNet.ventasDataSetTableAdapters.ArticulosTableAdapter()
        Me.ConfigComercioTableAdapter = New PVentasNet.ventasDataSetTableAdapters.ConfigComercioTableAdapter()
        Me.EnvasesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EnvasesTableAdapter = New PVentasNet.ventasDataSetTableAdapters.EnvasesTableAdapter()
        Me.MarcasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MarcasTableAdapter = New PVentasNet.ventasDataSetTableAdapters.MarcasTableAdapter()
        Me.ProveedoresBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProveedoresTableAdapter = New PVentasNet.ventasDataSetTableAdapters.ProveedoresTableAdapter()
        Me.RubrosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RubrosTableAdapter = New PVentasNet.ventasDataSetTableAdapters.RubrosTableAdapter()
        Me.SeccionesTableAdapter = New PVentasNet.ventasDataSetTableAdapters.SeccionesTableAdapter()
        Me.UnidadesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UnidadesTableAdapter = New PVentasNet.ventasDataSetTableAdapters.UnidadesTableAdapter()
        Me.VendedoresBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VendedoresTableAdapter = New PVentasNet.ventasDataSetTableAdapters.VendedoresTableAdapter()
        Me.ClientesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientesTableAdapter = New PVentasNet.ventasDataSetTableAdapters.ClientesTableAdapter()
        Me.TiposDePagosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TiposDePagosTableAdapter = New PVentasNet.ventasDataSetTableAdapters.TiposDePagosTableAdapter()
        CType(Me.ConfigComercioBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ventasDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeccionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticulosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnvasesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarcasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProveedoresBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RubrosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnidadesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VendedoresBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TiposDePagosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ConfigComercioBindingSource
        '
        Me.ConfigComercioBindingSource.DataMember = "ConfigComercio"
        Me.ConfigComercioBindingSource.DataSource = Me.ventasDataSet
        '
        'ventasDataSet
        '
        Me.ventasDataSet.DataSetName = "ventasDataSet"
        Me.ventasDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SeccionesBindingSource
        '
        Me.SeccionesBindingSource.DataMember = "Secciones"
        Me.SeccionesBindingSource.DataSource = Me.ventasDataSet
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet2"
        ReportDataSource1.Value = Me.ConfigComercioBindingSource
        ReportDataSource2.Name = "DataSet1"
        ReportDataSource2.Value = Me.SeccionesBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = ""
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.ReportServerUrl = New System.Uri("", System.UriKind.Relative)
        Me.ReportViewer1.Size = New System.Drawing.Size(984, 561)
        Me.ReportViewer1.TabIndex = 0
        '
        'ArticulosBindingSource
        '
        Me.ArticulosBindingSource.DataMember = "Articulos"
        Me.ArticulosBindingSource.DataSource = Me.ventasDataSet
        '
        'ArticulosTableAdapter
        '
        Me.ArticulosTableAdapter.ClearBeforeFill = True
        '
        'ConfigComercioTableAdapter
        '
        Me.ConfigComercioTableAdapter.ClearBeforeFill = True
        '
        'EnvasesBindingSource
        '
        Me.EnvasesBindingSource.DataMember = "Envases"
        Me.EnvasesBindingSource.DataSource = Me.ventasDataSet
        '
        'EnvasesTableAdapter
        '
        Me.EnvasesTableAdapter.ClearBeforeFill = True
        '
        'MarcasBindingSource
        '
        Me.MarcasBindingSource.DataMember = "Marcas"
        Me.MarcasBindingSource.DataSource = Me.ventasDataSet
        '
        'MarcasTableAdapter
        '
        Me.MarcasTableAdapter.ClearBeforeFill = True
        '
        'ProveedoresBindingSource
        '
        Me.ProveedoresBindingSource.DataMember = "Proveedores"
        Me.ProveedoresBindingSource.DataSource = Me.ventasDataSet
        '
        'ProveedoresTableAdapter
        '
        Me.ProveedoresTableAdapter.ClearBeforeFill = True
        '
        'RubrosBindingSource
        '
        Me.RubrosBindingSource.DataMember = "Rubros"
        Me.RubrosBindingSource.DataSource = Me.ventasDataSet
        '
        'RubrosTableAdapter
        '
        Me.RubrosTableAdapter.ClearBeforeFill = True
        '
        'SeccionesTableAdapter
        '
        Me.SeccionesTableAdapter.ClearBeforeFill = True
        '
        'UnidadesBindingSource
        '
        Me.UnidadesBindingSource.DataMember = "Unidades"
        Me.UnidadesBindingSource.DataSource = Me.ventasDataSet
        '
        'UnidadesTableAdapter
        '
        Me.UnidadesTableAdapter.ClearBeforeFill = True
        '
        'VendedoresBindingSource
        '
        Me.VendedoresBindingSource.DataMember = "Vendedores"
        Me.VendedoresBindingSource.DataSource = Me.ventasDataSet
        '
        'VendedoresTableAdapter
        '
        Me.VendedoresTableAdapter.ClearBeforeFill = True
        '
        'ClientesBindingSource
        '
        Me.ClientesBindingSource.DataMember = "Clientes"
        Me.ClientesBindingSource.DataSource = Me.ventasDataSet
        '
        'ClientesTableAdapter
        '
        Me.ClientesTableAdapter.ClearBeforeFill = True
        '
        'TiposDePagosBindingSource
        '
        Me.TiposDePagosBindingSource.DataMember = "TiposDePagos"
        Me.TiposDePagosBindingSource.DataSource = Me.ventasDataSet
        '
        'TiposDePagosTableAdapter
        '
        Me.TiposDePagosTableAdapter.ClearBeforeFill = True
        '
        'VisorListados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 561)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "VisorListados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Listados"
        CType(Me.ConfigComercioBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ventasDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeccionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticulosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnvasesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarcasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProveedoresBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RubrosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnidadesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VendedoresBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TiposDePagosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents ArticulosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ventasDataSet As PVentasNet.ventasDataSet
    Friend WithEvents ConfigComercioBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ArticulosTableAdapter As PVentasNet.ventasDataSetTableAdapters.ArticulosTableAdapter
    Friend WithEvents ConfigComercioTableAdapter As PVentasNet.ventasDataSetTableAdapters.ConfigComercioTableAdapter
    Friend WithEvents EnvasesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EnvasesTableAdapter As PVentasNet.ventasDataSetTableAdapters.EnvasesTableAdapter
    Friend WithEvents MarcasBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MarcasTableAdapter As PVentasNet.ventasDataSetTableAdapters.MarcasTableAdapter
    Friend WithEvents ProveedoresBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProveedoresTableAdapter As PVentasNet.ventasDataSetTableAdapters.ProveedoresTableAdapter
    Friend WithEvents RubrosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RubrosTableAdapter As PVentasNet.ventasDataSetTableAdapters.RubrosTableAdapter
    Friend WithEvents SeccionesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SeccionesTableAdapter As PVentasNet.ventasDataSetTableAdapters.SeccionesTableAdapter
    Friend WithEvents UnidadesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UnidadesTableAdapter As PVentasNet.ventasDataSetTableAdapters.UnidadesTableAdapter
    Friend WithEvents VendedoresBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VendedoresTableAdapter As PVentasNet.ventasDataSetTableAdapters.VendedoresTableAdapter
    Friend WithEvents ClientesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClientesTableAdapter As PVentasNet.ventasDataSetTableAdapters.ClientesTableAdapter
    Friend WithEvents TiposDePagosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TiposDePagosTableAdapter As PVentasNet.ventasDataSetTableAdapters.TiposDePagosTableAdapter
End Class
