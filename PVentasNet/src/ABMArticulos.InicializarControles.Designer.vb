Partial Class ABMArticulos
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ABMArticulos))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AddEnvase = New System.Windows.Forms.Button
        Me.CodigoEnvase = New System.Windows.Forms.TextBox
        Me.AddProveedor = New System.Windows.Forms.Button
        Me.AddUnidad = New System.Windows.Forms.Button
        Me.AddMarca = New System.Windows.Forms.Button
        Me.AddRubro = New System.Windows.Forms.Button
        Me.BuscarCodigo = New System.Windows.Forms.Button
        Me.picButtons = New System.Windows.Forms.Panel
        Me.cmdModif = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdRefresh = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.ArticuloAGranel = New System.Windows.Forms.CheckBox
        Me.CodigoProveedor = New System.Windows.Forms.TextBox
        Me.PrecioFactura = New System.Windows.Forms.TextBox
        Me.PorcentajeUtilidad = New System.Windows.Forms.TextBox
        Me.CantidadPorUnidad = New System.Windows.Forms.TextBox
        Me.Costo = New System.Windows.Forms.TextBox
        Me.CantidadStock = New System.Windows.Forms.TextBox
        Me.CodigoUnidad = New System.Windows.Forms.TextBox
        Me.TextoDescripcion = New System.Windows.Forms.TextBox
        Me.CodigoMarca = New System.Windows.Forms.TextBox
        Me.CodigoRubro = New System.Windows.Forms.TextBox
        Me.CodigoBarras = New System.Windows.Forms.TextBox
        Me.Buscar = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblLabels0 = New System.Windows.Forms.Label
        Me.lblLabels25 = New System.Windows.Forms.Label
        Me.lblLabels22 = New System.Windows.Forms.Label
        Me.lblLabels21 = New System.Windows.Forms.Label
        Me.lblLabels14 = New System.Windows.Forms.Label
        Me.Util01 = New System.Windows.Forms.Label
        Me.lblLabels8 = New System.Windows.Forms.Label
        Me.lblLabels7 = New System.Windows.Forms.Label
        Me.lblLabels6 = New System.Windows.Forms.Label
        Me.lblLabels5 = New System.Windows.Forms.Label
        Me.lblLabels4 = New System.Windows.Forms.Label
        Me.lblLabels3 = New System.Windows.Forms.Label
        Me.lblLabels2 = New System.Windows.Forms.Label
        Me.lblLabels1 = New System.Windows.Forms.Label
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet7 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet15 = New JRBtnNets.JRBtnNet
        Me.AddDescripcion = New System.Windows.Forms.Button
        Me.StockMinimo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.StockPedido = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PegarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CancelarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label3 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FechaPedidoMask = New System.Windows.Forms.MaskedTextBox
        Me.AddSeccion = New System.Windows.Forms.Button
        Me.CodigoSeccion = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PorcentajeIVA = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.FechaStock = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.StockNuevo = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.FechaCaducidad = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Observaciones = New System.Windows.Forms.TextBox
        Me.lblLabels23 = New System.Windows.Forms.Label
        Me.DateTimePickerFechaCaducidad = New System.Windows.Forms.DateTimePicker
        Me.EditSeccion = New System.Windows.Forms.Button
        Me.EditEnvase = New System.Windows.Forms.Button
        Me.EditUnidad = New System.Windows.Forms.Button
        Me.EditMarca = New System.Windows.Forms.Button
        Me.EditRubro = New System.Windows.Forms.Button
        Me.EditProveedor = New System.Windows.Forms.Button
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.ImagenDeInternet = New System.Windows.Forms.Button
        Me.BorrarImagen = New System.Windows.Forms.Button
        Me.AgregarImagen = New System.Windows.Forms.Button
        Me.ImagenPic = New System.Windows.Forms.PictureBox
        Me.Importar = New System.Windows.Forms.Button
        Me.PrecioFactura2 = New System.Windows.Forms.TextBox
        Me.PorcentajeUtilidad2 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Util02 = New System.Windows.Forms.Label
        Me.PrecioFactura3 = New System.Windows.Forms.TextBox
        Me.PorcentajeUtilidad3 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Util03 = New System.Windows.Forms.Label
        Me.IVASimple = New System.Windows.Forms.RadioButton
        Me.IVACompuesto = New System.Windows.Forms.RadioButton
        Me.SinIVA = New System.Windows.Forms.RadioButton
        Me.picButtons.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagenPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddEnvase
        '
        Me.AddEnvase.BackColor = System.Drawing.SystemColors.Control
        Me.AddEnvase.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddEnvase.Enabled = False
        Me.AddEnvase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddEnvase.Location = New System.Drawing.Point(374, 226)
        Me.AddEnvase.Name = "AddEnvase"
        Me.AddEnvase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddEnvase.Size = New System.Drawing.Size(35, 21)
        Me.AddEnvase.TabIndex = 59
        Me.AddEnvase.Text = "(F8)"
        Me.AddEnvase.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddEnvase.UseVisualStyleBackColor = False
        '
        'CodigoEnvase
        '
        Me.CodigoEnvase.AcceptsReturn = True
        Me.CodigoEnvase.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodigoEnvase.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CodigoEnvase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodigoEnvase.Location = New System.Drawing.Point(144, 226)
        Me.CodigoEnvase.MaxLength = 0
        Me.CodigoEnvase.Name = "CodigoEnvase"
        Me.CodigoEnvase.ReadOnly = True
        Me.CodigoEnvase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodigoEnvase.Size = New System.Drawing.Size(41, 20)
        Me.CodigoEnvase.TabIndex = 7
        '
        'AddProveedor
        '
        Me.AddProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.AddProveedor.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddProveedor.Enabled = False
        Me.AddProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddProveedor.Location = New System.Drawing.Point(828, 97)
        Me.AddProveedor.Name = "AddProveedor"
        Me.AddProveedor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddProveedor.Size = New System.Drawing.Size(35, 21)
        Me.AddProveedor.TabIndex = 60
        Me.AddProveedor.Text = "(F8)"
        Me.AddProveedor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddProveedor.UseVisualStyleBackColor = False
        '
        'AddUnidad
        '
        Me.AddUnidad.BackColor = System.Drawing.SystemColors.Control
        Me.AddUnidad.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddUnidad.Enabled = False
        Me.AddUnidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddUnidad.Location = New System.Drawing.Point(374, 204)
        Me.AddUnidad.Name = "AddUnidad"
        Me.AddUnidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddUnidad.Size = New System.Drawing.Size(35, 21)
        Me.AddUnidad.TabIndex = 58
        Me.AddUnidad.Text = "(F8)"
        Me.AddUnidad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddUnidad.UseVisualStyleBackColor = False
        '
        'AddMarca
        '
        Me.AddMarca.BackColor = System.Drawing.SystemColors.Control
        Me.AddMarca.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddMarca.Enabled = False
        Me.AddMarca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddMarca.Location = New System.Drawing.Point(374, 162)
        Me.AddMarca.Name = "AddMarca"
        Me.AddMarca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddMarca.Size = New System.Drawing.Size(35, 21)
        Me.AddMarca.TabIndex = 57
        Me.AddMarca.Text = "(F8)"
        Me.AddMarca.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddMarca.UseVisualStyleBackColor = False
        '
        'AddRubro
        '
        Me.AddRubro.BackColor = System.Drawing.SystemColors.Control
        Me.AddRubro.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddRubro.Enabled = False
        Me.AddRubro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddRubro.Location = New System.Drawing.Point(374, 140)
        Me.AddRubro.Name = "AddRubro"
        Me.AddRubro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddRubro.Size = New System.Drawing.Size(35, 21)
        Me.AddRubro.TabIndex = 56
        Me.AddRubro.Text = "(F8)"
        Me.AddRubro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddRubro.UseVisualStyleBackColor = False
        '
        'BuscarCodigo
        '
        Me.BuscarCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.BuscarCodigo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuscarCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuscarCodigo.Location = New System.Drawing.Point(294, 52)
        Me.BuscarCodigo.Name = "BuscarCodigo"
        Me.BuscarCodigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuscarCodigo.Size = New System.Drawing.Size(35, 21)
        Me.BuscarCodigo.TabIndex = 55
        Me.BuscarCodigo.Text = "(F8)"
        Me.BuscarCodigo.UseVisualStyleBackColor = False
        '
        'picButtons
        '
        Me.picButtons.BackColor = System.Drawing.SystemColors.Control
        Me.picButtons.Controls.Add(Me.cmdModif)
        Me.picButtons.Controls.Add(Me.cmdClose)
        Me.picButtons.Controls.Add(Me.cmdRefresh)
        Me.picButtons.Controls.Add(Me.cmdDelete)
        Me.picButtons.Controls.Add(Me.cmdUpdate)
        Me.picButtons.Controls.Add(Me.cmdAdd)
        Me.picButtons.Cursor = System.Windows.Forms.Cursors.Default
        Me.picButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picButtons.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picButtons.Location = New System.Drawing.Point(0, 575)
        Me.picButtons.Name = "picButtons"
        Me.picButtons.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picButtons.Size = New System.Drawing.Size(944, 45)
        Me.picButtons.TabIndex = 47
        Me.picButtons.TabStop = True
        '
        'cmdModif
        '
        Me.cmdModif.BackColor = System.Drawing.SystemColors.Control
        Me.cmdModif.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdModif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdModif.Image = My.Resources.Resources.gtk_edit2
        Me.cmdModif.Location = New System.Drawing.Point(204, 0)
        Me.cmdModif.Name = "cmdModif"
        Me.cmdModif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdModif.Size = New System.Drawing.Size(100, 44)
        Me.cmdModif.TabIndex = 28
        Me.cmdModif.Text = "&Modificar"
        Me.cmdModif.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdModif.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdModif.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Image = My.Resources.Resources.exit2
        Me.cmdClose.Location = New System.Drawing.Point(604, 0)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(100, 44)
        Me.cmdClose.TabIndex = 26
        Me.cmdClose.Text = "&Salir"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdRefresh
        '
        Me.cmdRefresh.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRefresh.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRefresh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRefresh.Image = My.Resources.Resources.close2
        Me.cmdRefresh.Location = New System.Drawing.Point(504, 0)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRefresh.Size = New System.Drawing.Size(100, 44)
        Me.cmdRefresh.TabIndex = 25
        Me.cmdRefresh.Text = "&Cancelar"
        Me.cmdRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdRefresh.UseVisualStyleBackColor = False
        Me.cmdRefresh.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Image = My.Resources.Resources.document_delete_win7_hot2
        Me.cmdDelete.Location = New System.Drawing.Point(304, 0)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(100, 44)
        Me.cmdDelete.TabIndex = 29
        Me.cmdDelete.Text = "&Eliminar"
        Me.cmdDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUpdate.Image = My.Resources.Resources.aceptar2
        Me.cmdUpdate.Location = New System.Drawing.Point(404, 0)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUpdate.Size = New System.Drawing.Size(100, 44)
        Me.cmdUpdate.TabIndex = 24
        Me.cmdUpdate.Text = "&Aceptar"
        Me.cmdUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdUpdate.UseVisualStyleBackColor = False
        Me.cmdUpdate.Visible = False
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Image = My.Resources.Resources.new_file2
        Me.cmdAdd.Location = New System.Drawing.Point(104, 0)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(100, 44)
        Me.cmdAdd.TabIndex = 27
        Me.cmdAdd.Text = "&Agregar"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'ArticuloAGranel
        '
        Me.ArticuloAGranel.BackColor = System.Drawing.SystemColors.Control
        Me.ArticuloAGranel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ArticuloAGranel.Enabled = False
        Me.ArticuloAGranel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ArticuloAGranel.Location = New System.Drawing.Point(598, 191)
        Me.ArticuloAGranel.Name = "ArticuloAGranel"
        Me.ArticuloAGranel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ArticuloAGranel.Size = New System.Drawing.Size(225, 19)
        Me.ArticuloAGranel.TabIndex = 21
        Me.ArticuloAGranel.UseVisualStyleBackColor = False
        '
        'CodigoProveedor
        '
        Me.CodigoProveedor.AcceptsReturn = True
        Me.CodigoProveedor.BackColor = System.Drawing.SystemColors.Window
        Me.CodigoProveedor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CodigoProveedor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodigoProveedor.Location = New System.Drawing.Point(598, 97)
        Me.CodigoProveedor.MaxLength = 0
        Me.CodigoProveedor.Name = "CodigoProveedor"
        Me.CodigoProveedor.ReadOnly = True
        Me.CodigoProveedor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodigoProveedor.Size = New System.Drawing.Size(41, 20)
        Me.CodigoProveedor.TabIndex = 18
        '
        'PrecioFactura
        '
        Me.PrecioFactura.AcceptsReturn = True
        Me.PrecioFactura.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrecioFactura.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PrecioFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrecioFactura.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrecioFactura.Location = New System.Drawing.Point(144, 394)
        Me.PrecioFactura.MaxLength = 0
        Me.PrecioFactura.Name = "PrecioFactura"
        Me.PrecioFactura.ReadOnly = True
        Me.PrecioFactura.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrecioFactura.Size = New System.Drawing.Size(225, 38)
        Me.PrecioFactura.TabIndex = 13
        '
        'PorcentajeUtilidad
        '
        Me.PorcentajeUtilidad.AcceptsReturn = True
        Me.PorcentajeUtilidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PorcentajeUtilidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PorcentajeUtilidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PorcentajeUtilidad.Location = New System.Drawing.Point(144, 373)
        Me.PorcentajeUtilidad.MaxLength = 0
        Me.PorcentajeUtilidad.Name = "PorcentajeUtilidad"
        Me.PorcentajeUtilidad.ReadOnly = True
        Me.PorcentajeUtilidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PorcentajeUtilidad.Size = New System.Drawing.Size(225, 20)
        Me.PorcentajeUtilidad.TabIndex = 12
        '
        'CantidadPorUnidad
        '
        Me.CantidadPorUnidad.AcceptsReturn = True
        Me.CantidadPorUnidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CantidadPorUnidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CantidadPorUnidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CantidadPorUnidad.Location = New System.Drawing.Point(144, 248)
        Me.CantidadPorUnidad.MaxLength = 0
        Me.CantidadPorUnidad.Name = "CantidadPorUnidad"
        Me.CantidadPorUnidad.ReadOnly = True
        Me.CantidadPorUnidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CantidadPorUnidad.Size = New System.Drawing.Size(225, 20)
        Me.CantidadPorUnidad.TabIndex = 8
        '
        'Costo
        '
        Me.Costo.AcceptsReturn = True
        Me.Costo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Costo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Costo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Costo.Location = New System.Drawing.Point(144, 351)
        Me.Costo.MaxLength = 0
        Me.Costo.Name = "Costo"
        Me.Costo.ReadOnly = True
        Me.Costo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Costo.Size = New System.Drawing.Size(225, 20)
        Me.Costo.TabIndex = 11
        '
        'CantidadStock
        '
        Me.CantidadStock.AcceptsReturn = True
        Me.CantidadStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CantidadStock.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CantidadStock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CantidadStock.Location = New System.Drawing.Point(144, 269)
        Me.CantidadStock.MaxLength = 0
        Me.CantidadStock.Name = "CantidadStock"
        Me.CantidadStock.ReadOnly = True
        Me.CantidadStock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CantidadStock.Size = New System.Drawing.Size(225, 20)
        Me.CantidadStock.TabIndex = 9
        '
        'CodigoUnidad
        '
        Me.CodigoUnidad.AcceptsReturn = True
        Me.CodigoUnidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodigoUnidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CodigoUnidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodigoUnidad.Location = New System.Drawing.Point(144, 205)
        Me.CodigoUnidad.MaxLength = 0
        Me.CodigoUnidad.Name = "CodigoUnidad"
        Me.CodigoUnidad.ReadOnly = True
        Me.CodigoUnidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodigoUnidad.Size = New System.Drawing.Size(41, 20)
        Me.CodigoUnidad.TabIndex = 6
        '
        'TextoDescripcion
        '
        Me.TextoDescripcion.AcceptsReturn = True
        Me.TextoDescripcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextoDescripcion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoDescripcion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDescripcion.Location = New System.Drawing.Point(144, 183)
        Me.TextoDescripcion.MaxLength = 50
        Me.TextoDescripcion.Name = "TextoDescripcion"
        Me.TextoDescripcion.ReadOnly = True
        Me.TextoDescripcion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoDescripcion.Size = New System.Drawing.Size(225, 20)
        Me.TextoDescripcion.TabIndex = 5
        '
        'CodigoMarca
        '
        Me.CodigoMarca.AcceptsReturn = True
        Me.CodigoMarca.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodigoMarca.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CodigoMarca.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodigoMarca.Location = New System.Drawing.Point(144, 162)
        Me.CodigoMarca.MaxLength = 0
        Me.CodigoMarca.Name = "CodigoMarca"
        Me.CodigoMarca.ReadOnly = True
        Me.CodigoMarca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodigoMarca.Size = New System.Drawing.Size(41, 20)
        Me.CodigoMarca.TabIndex = 4
        '
        'CodigoRubro
        '
        Me.CodigoRubro.AcceptsReturn = True
        Me.CodigoRubro.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodigoRubro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CodigoRubro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodigoRubro.Location = New System.Drawing.Point(144, 141)
        Me.CodigoRubro.MaxLength = 0
        Me.CodigoRubro.Name = "CodigoRubro"
        Me.CodigoRubro.ReadOnly = True
        Me.CodigoRubro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodigoRubro.Size = New System.Drawing.Size(41, 20)
        Me.CodigoRubro.TabIndex = 3
        '
        'CodigoBarras
        '
        Me.CodigoBarras.AcceptsReturn = True
        Me.CodigoBarras.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodigoBarras.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CodigoBarras.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodigoBarras.Location = New System.Drawing.Point(144, 97)
        Me.CodigoBarras.MaxLength = 0
        Me.CodigoBarras.Name = "CodigoBarras"
        Me.CodigoBarras.ReadOnly = True
        Me.CodigoBarras.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodigoBarras.Size = New System.Drawing.Size(225, 20)
        Me.CodigoBarras.TabIndex = 1
        Me.CodigoBarras.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Buscar
        '
        Me.Buscar.AcceptsReturn = True
        Me.Buscar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Buscar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Buscar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Buscar.Location = New System.Drawing.Point(144, 53)
        Me.Buscar.MaxLength = 0
        Me.Buscar.Name = "Buscar"
        Me.Buscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Buscar.Size = New System.Drawing.Size(147, 20)
        Me.Buscar.TabIndex = 0
        Me.Buscar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(642, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(181, 19)
        Me.Label14.TabIndex = 69
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(188, 226)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(181, 19)
        Me.Label13.TabIndex = 68
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(188, 206)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(181, 19)
        Me.Label12.TabIndex = 67
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(188, 162)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(181, 19)
        Me.Label11.TabIndex = 66
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(188, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(181, 19)
        Me.Label10.TabIndex = 65
        '
        'lblLabels0
        '
        Me.lblLabels0.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels0.Location = New System.Drawing.Point(8, 226)
        Me.lblLabels0.Name = "lblLabels0"
        Me.lblLabels0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels0.Size = New System.Drawing.Size(130, 19)
        Me.lblLabels0.TabIndex = 63
        Me.lblLabels0.Text = "Cód.Env. / Cód.Tamaño:"
        '
        'lblLabels25
        '
        Me.lblLabels25.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels25.Location = New System.Drawing.Point(10, 53)
        Me.lblLabels25.Name = "lblLabels25"
        Me.lblLabels25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels25.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels25.TabIndex = 60
        Me.lblLabels25.Text = "Buscar Código:"
        '
        'lblLabels22
        '
        Me.lblLabels22.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels22.Location = New System.Drawing.Point(495, 193)
        Me.lblLabels22.Name = "lblLabels22"
        Me.lblLabels22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels22.Size = New System.Drawing.Size(99, 17)
        Me.lblLabels22.TabIndex = 43
        Me.lblLabels22.Text = "Artículo a granel:"
        '
        'lblLabels21
        '
        Me.lblLabels21.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels21.Location = New System.Drawing.Point(497, 99)
        Me.lblLabels21.Name = "lblLabels21"
        Me.lblLabels21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels21.Size = New System.Drawing.Size(97, 17)
        Me.lblLabels21.TabIndex = 41
        Me.lblLabels21.Text = "Cód.Proveedor:"
        '
        'lblLabels14
        '
        Me.lblLabels14.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels14.Location = New System.Drawing.Point(8, 403)
        Me.lblLabels14.Name = "lblLabels14"
        Me.lblLabels14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels14.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels14.TabIndex = 27
        Me.lblLabels14.Text = "Precio Final 1 :"
        '
        'Util01
        '
        Me.Util01.AutoSize = True
        Me.Util01.BackColor = System.Drawing.SystemColors.Control
        Me.Util01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Util01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Util01.Location = New System.Drawing.Point(8, 373)
        Me.Util01.Name = "Util01"
        Me.Util01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Util01.Size = New System.Drawing.Size(108, 13)
        Me.Util01.TabIndex = 25
        Me.Util01.Text = "Utilidades 1 % (+IVA):"
        '
        'lblLabels8
        '
        Me.lblLabels8.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels8.Location = New System.Drawing.Point(8, 248)
        Me.lblLabels8.Name = "lblLabels8"
        Me.lblLabels8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels8.Size = New System.Drawing.Size(133, 20)
        Me.lblLabels8.TabIndex = 15
        Me.lblLabels8.Text = "Cant. X Uni. / Tamaño:"
        '
        'lblLabels7
        '
        Me.lblLabels7.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels7.Location = New System.Drawing.Point(8, 351)
        Me.lblLabels7.Name = "lblLabels7"
        Me.lblLabels7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels7.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels7.TabIndex = 13
        Me.lblLabels7.Text = "Costo:"
        '
        'lblLabels6
        '
        Me.lblLabels6.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels6.Location = New System.Drawing.Point(8, 269)
        Me.lblLabels6.Name = "lblLabels6"
        Me.lblLabels6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels6.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels6.TabIndex = 11
        Me.lblLabels6.Text = "Stock:"
        '
        'lblLabels5
        '
        Me.lblLabels5.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels5.Location = New System.Drawing.Point(8, 205)
        Me.lblLabels5.Name = "lblLabels5"
        Me.lblLabels5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels5.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels5.TabIndex = 9
        Me.lblLabels5.Text = "Cód.Unidad:"
        '
        'lblLabels4
        '
        Me.lblLabels4.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels4.Location = New System.Drawing.Point(8, 183)
        Me.lblLabels4.Name = "lblLabels4"
        Me.lblLabels4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels4.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels4.TabIndex = 7
        Me.lblLabels4.Text = "Descripción:"
        '
        'lblLabels3
        '
        Me.lblLabels3.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels3.Location = New System.Drawing.Point(8, 162)
        Me.lblLabels3.Name = "lblLabels3"
        Me.lblLabels3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels3.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels3.TabIndex = 5
        Me.lblLabels3.Text = "Cód.Marca:"
        '
        'lblLabels2
        '
        Me.lblLabels2.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels2.Location = New System.Drawing.Point(8, 141)
        Me.lblLabels2.Name = "lblLabels2"
        Me.lblLabels2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels2.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels2.TabIndex = 3
        Me.lblLabels2.Text = "Cód.Rubro:"
        '
        'lblLabels1
        '
        Me.lblLabels1.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels1.Location = New System.Drawing.Point(8, 97)
        Me.lblLabels1.Name = "lblLabels1"
        Me.lblLabels1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels1.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels1.TabIndex = 1
        Me.lblLabels1.Text = "Código Barras/Código:"
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.a03D
        Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.aSinBorde
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.agDiagonal3
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.dfDraw
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.aNothing
        Me.JrBtnNet13.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.aCentro_X
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.aCentro_Y
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.aNo_Escala
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.aVertical_y_Horizontal
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.aRectangulo
        Me.JrBtnNet13.Size = New System.Drawing.Size(944, 36)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.a3D_Bisel_Marcado
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 108
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.aCentro_X
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.aCentro_Y
        Me.JrBtnNet13.Texto = "ABM Artículos"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.aNo_Orientado
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.aUp_Down
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.a03D
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.aSinBorde
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.agDiagonal3
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.dfDraw
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.aNothing
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 620)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.aCentro_X
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.aCentro_Y
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.aNo_Escala
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.aVertical_y_Horizontal
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.aRectangulo
        Me.JrBtnNet14.Size = New System.Drawing.Size(944, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.a3D_Bisel_Marcado
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 109
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.aCentro_X
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.aCentro_Y
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.aNo_Orientado
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.aUp_Down
        Me.JrBtnNet14.Value = False
        '
        'JrBtnNet7
        '
        Me.JrBtnNet7.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.a03D
        Me.JrBtnNet7.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BordeEsquinaMixto = True
        Me.JrBtnNet7.BotonBisel = CType(1, Short)
        Me.JrBtnNet7.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.aSinBorde
        Me.JrBtnNet7.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet7.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet7.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet7.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet7.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BotonGradiente = JRBtnNets.JRBtnNet.Fade.agDiagonal4
        Me.JrBtnNet7.BotRedondeo = CType(0, Short)
        Me.JrBtnNet7.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.dfDraw
        Me.JrBtnNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.Función = JRBtnNets.JRBtnNet.FuncConstants.aNothing
        Me.JrBtnNet7.Location = New System.Drawing.Point(339, 41)
        Me.JrBtnNet7.Name = "JrBtnNet7"
        Me.JrBtnNet7.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet7.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet7.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.aCentro_X
        Me.JrBtnNet7.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.aCentro_Y
        Me.JrBtnNet7.ShapeAlto = CType(60, Short)
        Me.JrBtnNet7.ShapeAncho = CType(180, Short)
        Me.JrBtnNet7.ShapeBorde = CType(1, Short)
        Me.JrBtnNet7.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.aNo_Escala
        Me.JrBtnNet7.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.aVertical_y_Horizontal
        Me.JrBtnNet7.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.aRectangulo
        Me.JrBtnNet7.Size = New System.Drawing.Size(165, 36)
        Me.JrBtnNet7.T3D = JRBtnNets.JRBtnNet.TextConstants.a3D_Bisel_Marcado
        Me.JrBtnNet7.T3DBisel = CType(10, Short)
        Me.JrBtnNet7.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet7.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet7.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet7.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.TabIndex = 110
        Me.JrBtnNet7.Text = "JrBtnNet7"
        Me.JrBtnNet7.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.aCentro_X
        Me.JrBtnNet7.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.aCentro_Y
        Me.JrBtnNet7.Texto = "(Enter,Esc,F12)"
        Me.JrBtnNet7.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet7.TextoFadeX = CType(0, Short)
        Me.JrBtnNet7.TextoFadeY = CType(0, Short)
        Me.JrBtnNet7.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.aNo_Orientado
        Me.JrBtnNet7.TextoOrwide = CType(0, Short)
        Me.JrBtnNet7.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.aUp_Down
        Me.JrBtnNet7.Value = False
        '
        'JrBtnNet15
        '
        Me.JrBtnNet15.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.a3D
        Me.JrBtnNet15.BordeEsquinaMixto = True
        Me.JrBtnNet15.BotonBisel = CType(3, Short)
        Me.JrBtnNet15.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.aBorde_Claro
        Me.JrBtnNet15.BotonBordeBisel = CType(3, Short)
        Me.JrBtnNet15.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet15.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet15.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet15.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BotonGradiente = JRBtnNets.JRBtnNet.Fade.agVertical
        Me.JrBtnNet15.BotRedondeo = CType(10, Short)
        Me.JrBtnNet15.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.dfDraw
        Me.JrBtnNet15.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.Función = JRBtnNets.JRBtnNet.FuncConstants.aAyuda
        Me.JrBtnNet15.Location = New System.Drawing.Point(769, 42)
        Me.JrBtnNet15.Name = "JrBtnNet15"
        Me.JrBtnNet15.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet15.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.aCentro_X
        Me.JrBtnNet15.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.aCentro_Y
        Me.JrBtnNet15.ShapeAlto = CType(60, Short)
        Me.JrBtnNet15.ShapeAncho = CType(180, Short)
        Me.JrBtnNet15.ShapeBorde = CType(1, Short)
        Me.JrBtnNet15.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.aNo_Escala
        Me.JrBtnNet15.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.aVertical_y_Horizontal
        Me.JrBtnNet15.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.aRectangulo
        Me.JrBtnNet15.Size = New System.Drawing.Size(48, 46)
        Me.JrBtnNet15.T3D = JRBtnNets.JRBtnNet.TextConstants.a3D_Bisel_Marcado
        Me.JrBtnNet15.T3DBisel = CType(10, Short)
        Me.JrBtnNet15.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet15.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet15.T3DSombraColor1 = System.Drawing.Color.Red
        Me.JrBtnNet15.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.TabIndex = 151
        Me.JrBtnNet15.Text = "JrBtnNet15"
        Me.JrBtnNet15.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.aCentro_X
        Me.JrBtnNet15.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.aCentro_Y
        Me.JrBtnNet15.Texto = "?"
        Me.JrBtnNet15.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.TextoFadeX = CType(-1, Short)
        Me.JrBtnNet15.TextoFadeY = CType(-4, Short)
        Me.JrBtnNet15.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.aSuperior_Inferior
        Me.JrBtnNet15.TextoOrwide = CType(0, Short)
        Me.JrBtnNet15.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.aNothing
        Me.JrBtnNet15.Value = False
        '
        'AddDescripcion
        '
        Me.AddDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.AddDescripcion.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddDescripcion.Enabled = False
        Me.AddDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddDescripcion.Location = New System.Drawing.Point(374, 183)
        Me.AddDescripcion.Name = "AddDescripcion"
        Me.AddDescripcion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddDescripcion.Size = New System.Drawing.Size(35, 21)
        Me.AddDescripcion.TabIndex = 152
        Me.AddDescripcion.Text = "(F8)"
        Me.AddDescripcion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddDescripcion.UseVisualStyleBackColor = False
        '
        'StockMinimo
        '
        Me.StockMinimo.AcceptsReturn = True
        Me.StockMinimo.BackColor = System.Drawing.SystemColors.Window
        Me.StockMinimo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StockMinimo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StockMinimo.Location = New System.Drawing.Point(598, 120)
        Me.StockMinimo.MaxLength = 0
        Me.StockMinimo.Name = "StockMinimo"
        Me.StockMinimo.ReadOnly = True
        Me.StockMinimo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockMinimo.Size = New System.Drawing.Size(225, 20)
        Me.StockMinimo.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(497, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.TabIndex = 154
        Me.Label1.Text = "Stock Mínimo:"
        '
        'StockPedido
        '
        Me.StockPedido.AcceptsReturn = True
        Me.StockPedido.BackColor = System.Drawing.SystemColors.Window
        Me.StockPedido.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StockPedido.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StockPedido.Location = New System.Drawing.Point(598, 144)
        Me.StockPedido.MaxLength = 0
        Me.StockPedido.Name = "StockPedido"
        Me.StockPedido.ReadOnly = True
        Me.StockPedido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockPedido.Size = New System.Drawing.Size(225, 20)
        Me.StockPedido.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(497, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(99, 17)
        Me.Label2.TabIndex = 156
        Me.Label2.Text = "Stock Pedido:"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.PegarToolStripMenuItem, Me.CancelarToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(121, 70)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripMenuItem1.Text = "Copiar"
        '
        'PegarToolStripMenuItem
        '
        Me.PegarToolStripMenuItem.Name = "PegarToolStripMenuItem"
        Me.PegarToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.PegarToolStripMenuItem.Text = "Pegar"
        '
        'CancelarToolStripMenuItem
        '
        Me.CancelarToolStripMenuItem.Name = "CancelarToolStripMenuItem"
        Me.CancelarToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.CancelarToolStripMenuItem.Text = "Cancelar"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(495, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(99, 17)
        Me.Label3.TabIndex = 159
        Me.Label3.Text = "Fecha Pedido:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "Imagen"
        '
        'FechaPedidoMask
        '
        Me.FechaPedidoMask.Location = New System.Drawing.Point(598, 168)
        Me.FechaPedidoMask.Name = "FechaPedidoMask"
        Me.FechaPedidoMask.ReadOnly = True
        Me.FechaPedidoMask.Size = New System.Drawing.Size(225, 20)
        Me.FechaPedidoMask.TabIndex = 18
        Me.FechaPedidoMask.TabStop = False
        '
        'AddSeccion
        '
        Me.AddSeccion.BackColor = System.Drawing.SystemColors.Control
        Me.AddSeccion.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddSeccion.Enabled = False
        Me.AddSeccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddSeccion.Location = New System.Drawing.Point(374, 118)
        Me.AddSeccion.Name = "AddSeccion"
        Me.AddSeccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddSeccion.Size = New System.Drawing.Size(35, 21)
        Me.AddSeccion.TabIndex = 170
        Me.AddSeccion.Text = "(F8)"
        Me.AddSeccion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddSeccion.UseVisualStyleBackColor = False
        '
        'CodigoSeccion
        '
        Me.CodigoSeccion.AcceptsReturn = True
        Me.CodigoSeccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodigoSeccion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CodigoSeccion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodigoSeccion.Location = New System.Drawing.Point(144, 119)
        Me.CodigoSeccion.MaxLength = 0
        Me.CodigoSeccion.Name = "CodigoSeccion"
        Me.CodigoSeccion.ReadOnly = True
        Me.CodigoSeccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodigoSeccion.Size = New System.Drawing.Size(41, 20)
        Me.CodigoSeccion.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(188, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(181, 19)
        Me.Label5.TabIndex = 171
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(121, 17)
        Me.Label6.TabIndex = 168
        Me.Label6.Text = "Cód.Sección:"
        '
        'PorcentajeIVA
        '
        Me.PorcentajeIVA.AcceptsReturn = True
        Me.PorcentajeIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PorcentajeIVA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PorcentajeIVA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PorcentajeIVA.Location = New System.Drawing.Point(144, 290)
        Me.PorcentajeIVA.MaxLength = 0
        Me.PorcentajeIVA.Name = "PorcentajeIVA"
        Me.PorcentajeIVA.ReadOnly = True
        Me.PorcentajeIVA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PorcentajeIVA.Size = New System.Drawing.Size(41, 20)
        Me.PorcentajeIVA.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 290)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(121, 17)
        Me.Label7.TabIndex = 173
        Me.Label7.Text = "IVA %:"
        '
        'FechaStock
        '
        Me.FechaStock.AcceptsReturn = True
        Me.FechaStock.BackColor = System.Drawing.SystemColors.Control
        Me.FechaStock.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FechaStock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FechaStock.Location = New System.Drawing.Point(598, 235)
        Me.FechaStock.MaxLength = 0
        Me.FechaStock.Name = "FechaStock"
        Me.FechaStock.ReadOnly = True
        Me.FechaStock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FechaStock.Size = New System.Drawing.Size(225, 20)
        Me.FechaStock.TabIndex = 175
        Me.FechaStock.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(497, 237)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(99, 17)
        Me.Label4.TabIndex = 177
        Me.Label4.Text = "Fecha Stock:"
        '
        'StockNuevo
        '
        Me.StockNuevo.AcceptsReturn = True
        Me.StockNuevo.BackColor = System.Drawing.SystemColors.Control
        Me.StockNuevo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StockNuevo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StockNuevo.Location = New System.Drawing.Point(598, 213)
        Me.StockNuevo.MaxLength = 0
        Me.StockNuevo.Name = "StockNuevo"
        Me.StockNuevo.ReadOnly = True
        Me.StockNuevo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StockNuevo.Size = New System.Drawing.Size(225, 20)
        Me.StockNuevo.TabIndex = 174
        Me.StockNuevo.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(496, 215)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(99, 17)
        Me.Label8.TabIndex = 176
        Me.Label8.Text = "Stock Nuevo:"
        '
        'FechaCaducidad
        '
        Me.FechaCaducidad.AcceptsReturn = True
        Me.FechaCaducidad.BackColor = System.Drawing.SystemColors.Window
        Me.FechaCaducidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FechaCaducidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FechaCaducidad.Location = New System.Drawing.Point(598, 258)
        Me.FechaCaducidad.MaxLength = 0
        Me.FechaCaducidad.Name = "FechaCaducidad"
        Me.FechaCaducidad.ReadOnly = True
        Me.FechaCaducidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FechaCaducidad.Size = New System.Drawing.Size(225, 20)
        Me.FechaCaducidad.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(497, 260)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(99, 17)
        Me.Label9.TabIndex = 179
        Me.Label9.Text = "Fecha Caducidad:"
        '
        'Observaciones
        '
        Me.Observaciones.AcceptsReturn = True
        Me.Observaciones.BackColor = System.Drawing.SystemColors.Window
        Me.Observaciones.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Observaciones.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Observaciones.Location = New System.Drawing.Point(598, 280)
        Me.Observaciones.MaxLength = 0
        Me.Observaciones.Multiline = True
        Me.Observaciones.Name = "Observaciones"
        Me.Observaciones.ReadOnly = True
        Me.Observaciones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Observaciones.Size = New System.Drawing.Size(225, 37)
        Me.Observaciones.TabIndex = 23
        '
        'lblLabels23
        '
        Me.lblLabels23.BackColor = System.Drawing.Color.Transparent
        Me.lblLabels23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels23.Location = New System.Drawing.Point(497, 282)
        Me.lblLabels23.Name = "lblLabels23"
        Me.lblLabels23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels23.Size = New System.Drawing.Size(99, 17)
        Me.lblLabels23.TabIndex = 181
        Me.lblLabels23.Text = "Observaciones:"
        '
        'DateTimePickerFechaCaducidad
        '
        Me.DateTimePickerFechaCaducidad.CustomFormat = " "
        Me.DateTimePickerFechaCaducidad.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerFechaCaducidad.Location = New System.Drawing.Point(824, 258)
        Me.DateTimePickerFechaCaducidad.Name = "DateTimePickerFechaCaducidad"
        Me.DateTimePickerFechaCaducidad.Size = New System.Drawing.Size(18, 20)
        Me.DateTimePickerFechaCaducidad.TabIndex = 182
        '
        'EditSeccion
        '
        Me.EditSeccion.BackColor = System.Drawing.SystemColors.Control
        Me.EditSeccion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditSeccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditSeccion.Location = New System.Drawing.Point(415, 119)
        Me.EditSeccion.Name = "EditSeccion"
        Me.EditSeccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditSeccion.Size = New System.Drawing.Size(35, 21)
        Me.EditSeccion.TabIndex = 188
        Me.EditSeccion.Text = "(F9)"
        Me.EditSeccion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.EditSeccion.UseVisualStyleBackColor = False
        '
        'EditEnvase
        '
        Me.EditEnvase.BackColor = System.Drawing.SystemColors.Control
        Me.EditEnvase.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditEnvase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditEnvase.Location = New System.Drawing.Point(415, 227)
        Me.EditEnvase.Name = "EditEnvase"
        Me.EditEnvase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditEnvase.Size = New System.Drawing.Size(35, 21)
        Me.EditEnvase.TabIndex = 186
        Me.EditEnvase.Text = "(F9)"
        Me.EditEnvase.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.EditEnvase.UseVisualStyleBackColor = False
        '
        'EditUnidad
        '
        Me.EditUnidad.BackColor = System.Drawing.SystemColors.Control
        Me.EditUnidad.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditUnidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditUnidad.Location = New System.Drawing.Point(415, 205)
        Me.EditUnidad.Name = "EditUnidad"
        Me.EditUnidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditUnidad.Size = New System.Drawing.Size(35, 21)
        Me.EditUnidad.TabIndex = 185
        Me.EditUnidad.Text = "(F9)"
        Me.EditUnidad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.EditUnidad.UseVisualStyleBackColor = False
        '
        'EditMarca
        '
        Me.EditMarca.BackColor = System.Drawing.SystemColors.Control
        Me.EditMarca.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditMarca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditMarca.Location = New System.Drawing.Point(415, 163)
        Me.EditMarca.Name = "EditMarca"
        Me.EditMarca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditMarca.Size = New System.Drawing.Size(35, 21)
        Me.EditMarca.TabIndex = 184
        Me.EditMarca.Text = "(F9)"
        Me.EditMarca.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.EditMarca.UseVisualStyleBackColor = False
        '
        'EditRubro
        '
        Me.EditRubro.BackColor = System.Drawing.SystemColors.Control
        Me.EditRubro.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditRubro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditRubro.Location = New System.Drawing.Point(415, 141)
        Me.EditRubro.Name = "EditRubro"
        Me.EditRubro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditRubro.Size = New System.Drawing.Size(35, 21)
        Me.EditRubro.TabIndex = 183
        Me.EditRubro.Text = "(F9)"
        Me.EditRubro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.EditRubro.UseVisualStyleBackColor = False
        '
        'EditProveedor
        '
        Me.EditProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.EditProveedor.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditProveedor.Location = New System.Drawing.Point(869, 97)
        Me.EditProveedor.Name = "EditProveedor"
        Me.EditProveedor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditProveedor.Size = New System.Drawing.Size(35, 21)
        Me.EditProveedor.TabIndex = 189
        Me.EditProveedor.Text = "(F9)"
        Me.EditProveedor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.EditProveedor.UseVisualStyleBackColor = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(678, 32)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(69, 62)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 166
        Me.PictureBox13.TabStop = False
        '
        'ImagenDeInternet
        '
        Me.ImagenDeInternet.BackColor = System.Drawing.SystemColors.Control
        Me.ImagenDeInternet.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImagenDeInternet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ImagenDeInternet.Image = My.Resources.Resources.buscar
        Me.ImagenDeInternet.Location = New System.Drawing.Point(589, 479)
        Me.ImagenDeInternet.Name = "ImagenDeInternet"
        Me.ImagenDeInternet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ImagenDeInternet.Size = New System.Drawing.Size(246, 36)
        Me.ImagenDeInternet.TabIndex = 164
        Me.ImagenDeInternet.Text = "Agregar Imágenes desde Internet"
        Me.ImagenDeInternet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ImagenDeInternet.UseVisualStyleBackColor = False
        '
        'BorrarImagen
        '
        Me.BorrarImagen.BackColor = System.Drawing.SystemColors.Control
        Me.BorrarImagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.BorrarImagen.Enabled = False
        Me.BorrarImagen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BorrarImagen.Image = My.Resources.Resources.cancel_pics2
        Me.BorrarImagen.Location = New System.Drawing.Point(714, 431)
        Me.BorrarImagen.Name = "BorrarImagen"
        Me.BorrarImagen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BorrarImagen.Size = New System.Drawing.Size(120, 43)
        Me.BorrarImagen.TabIndex = 162
        Me.BorrarImagen.Text = "Borrar Imagen"
        Me.BorrarImagen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BorrarImagen.UseVisualStyleBackColor = False
        '
        'AgregarImagen
        '
        Me.AgregarImagen.BackColor = System.Drawing.SystemColors.Control
        Me.AgregarImagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.AgregarImagen.Enabled = False
        Me.AgregarImagen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AgregarImagen.Image = My.Resources.Resources.pics2
        Me.AgregarImagen.Location = New System.Drawing.Point(591, 431)
        Me.AgregarImagen.Name = "AgregarImagen"
        Me.AgregarImagen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AgregarImagen.Size = New System.Drawing.Size(117, 43)
        Me.AgregarImagen.TabIndex = 161
        Me.AgregarImagen.Text = "Agregar Imagen"
        Me.AgregarImagen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AgregarImagen.UseVisualStyleBackColor = False
        '
        'ImagenPic
        '
        Me.ImagenPic.BackColor = System.Drawing.Color.Transparent
        Me.ImagenPic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImagenPic.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ImagenPic.Location = New System.Drawing.Point(641, 329)
        Me.ImagenPic.Name = "ImagenPic"
        Me.ImagenPic.Size = New System.Drawing.Size(139, 94)
        Me.ImagenPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImagenPic.TabIndex = 157
        Me.ImagenPic.TabStop = False
        '
        'Importar
        '
        Me.Importar.BackColor = System.Drawing.SystemColors.Control
        Me.Importar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Importar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Importar.Image = CType(resources.GetObject("Importar.Image"), System.Drawing.Image)
        Me.Importar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Importar.Location = New System.Drawing.Point(802, 342)
        Me.Importar.Name = "Importar"
        Me.Importar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Importar.Size = New System.Drawing.Size(118, 57)
        Me.Importar.TabIndex = 267
        Me.Importar.Text = "Importar Artículos desde Excel"
        Me.Importar.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Importar.UseVisualStyleBackColor = False
        '
        'PrecioFactura2
        '
        Me.PrecioFactura2.AcceptsReturn = True
        Me.PrecioFactura2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrecioFactura2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PrecioFactura2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrecioFactura2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrecioFactura2.Location = New System.Drawing.Point(144, 454)
        Me.PrecioFactura2.MaxLength = 0
        Me.PrecioFactura2.Name = "PrecioFactura2"
        Me.PrecioFactura2.ReadOnly = True
        Me.PrecioFactura2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrecioFactura2.Size = New System.Drawing.Size(225, 38)
        Me.PrecioFactura2.TabIndex = 15
        '
        'PorcentajeUtilidad2
        '
        Me.PorcentajeUtilidad2.AcceptsReturn = True
        Me.PorcentajeUtilidad2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PorcentajeUtilidad2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PorcentajeUtilidad2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PorcentajeUtilidad2.Location = New System.Drawing.Point(144, 433)
        Me.PorcentajeUtilidad2.MaxLength = 0
        Me.PorcentajeUtilidad2.Name = "PorcentajeUtilidad2"
        Me.PorcentajeUtilidad2.ReadOnly = True
        Me.PorcentajeUtilidad2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PorcentajeUtilidad2.Size = New System.Drawing.Size(225, 20)
        Me.PorcentajeUtilidad2.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(8, 463)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(121, 17)
        Me.Label15.TabIndex = 271
        Me.Label15.Text = "Precio Final 2 :"
        '
        'Util02
        '
        Me.Util02.AutoSize = True
        Me.Util02.BackColor = System.Drawing.SystemColors.Control
        Me.Util02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Util02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Util02.Location = New System.Drawing.Point(8, 433)
        Me.Util02.Name = "Util02"
        Me.Util02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Util02.Size = New System.Drawing.Size(108, 13)
        Me.Util02.TabIndex = 270
        Me.Util02.Text = "Utilidades 2 % (+IVA):"
        '
        'PrecioFactura3
        '
        Me.PrecioFactura3.AcceptsReturn = True
        Me.PrecioFactura3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PrecioFactura3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PrecioFactura3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrecioFactura3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrecioFactura3.Location = New System.Drawing.Point(144, 514)
        Me.PrecioFactura3.MaxLength = 0
        Me.PrecioFactura3.Name = "PrecioFactura3"
        Me.PrecioFactura3.ReadOnly = True
        Me.PrecioFactura3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrecioFactura3.Size = New System.Drawing.Size(225, 38)
        Me.PrecioFactura3.TabIndex = 17
        '
        'PorcentajeUtilidad3
        '
        Me.PorcentajeUtilidad3.AcceptsReturn = True
        Me.PorcentajeUtilidad3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PorcentajeUtilidad3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PorcentajeUtilidad3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PorcentajeUtilidad3.Location = New System.Drawing.Point(144, 493)
        Me.PorcentajeUtilidad3.MaxLength = 0
        Me.PorcentajeUtilidad3.Name = "PorcentajeUtilidad3"
        Me.PorcentajeUtilidad3.ReadOnly = True
        Me.PorcentajeUtilidad3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PorcentajeUtilidad3.Size = New System.Drawing.Size(225, 20)
        Me.PorcentajeUtilidad3.TabIndex = 16
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 523)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(121, 17)
        Me.Label17.TabIndex = 275
        Me.Label17.Text = "Precio Final 3 :"
        '
        'Util03
        '
        Me.Util03.AutoSize = True
        Me.Util03.BackColor = System.Drawing.SystemColors.Control
        Me.Util03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Util03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Util03.Location = New System.Drawing.Point(8, 493)
        Me.Util03.Name = "Util03"
        Me.Util03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Util03.Size = New System.Drawing.Size(108, 13)
        Me.Util03.TabIndex = 274
        Me.Util03.Text = "Utilidades 3 % (+IVA):"
        '
        'IVASimple
        '
        Me.IVASimple.AutoSize = True
        Me.IVASimple.Location = New System.Drawing.Point(214, 321)
        Me.IVASimple.Name = "IVASimple"
        Me.IVASimple.Size = New System.Drawing.Size(128, 17)
        Me.IVASimple.TabIndex = 278
        Me.IVASimple.Text = "IVA % - Interes Simple"
        Me.IVASimple.UseVisualStyleBackColor = True
        '
        'IVACompuesto
        '
        Me.IVACompuesto.AutoSize = True
        Me.IVACompuesto.BackColor = System.Drawing.Color.Transparent
        Me.IVACompuesto.Location = New System.Drawing.Point(347, 321)
        Me.IVACompuesto.Name = "IVACompuesto"
        Me.IVACompuesto.Size = New System.Drawing.Size(150, 17)
        Me.IVACompuesto.TabIndex = 279
        Me.IVACompuesto.Text = "IVA % - Interes Compuesto"
        Me.IVACompuesto.UseVisualStyleBackColor = False
        '
        'SinIVA
        '
        Me.SinIVA.AutoSize = True
        Me.SinIVA.Location = New System.Drawing.Point(148, 321)
        Me.SinIVA.Name = "SinIVA"
        Me.SinIVA.Size = New System.Drawing.Size(60, 17)
        Me.SinIVA.TabIndex = 280
        Me.SinIVA.Text = "Sin IVA"
        Me.SinIVA.UseVisualStyleBackColor = True
        '
        'ABMArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(944, 661)
        Me.Controls.Add(Me.IVACompuesto)
        Me.Controls.Add(Me.SinIVA)
        Me.Controls.Add(Me.IVASimple)
        Me.Controls.Add(Me.PrecioFactura3)
        Me.Controls.Add(Me.PorcentajeUtilidad3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Util03)
        Me.Controls.Add(Me.PrecioFactura2)
        Me.Controls.Add(Me.PorcentajeUtilidad2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Util02)
        Me.Controls.Add(Me.Importar)
        Me.Controls.Add(Me.EditProveedor)
        Me.Controls.Add(Me.EditSeccion)
        Me.Controls.Add(Me.EditEnvase)
        Me.Controls.Add(Me.EditUnidad)
        Me.Controls.Add(Me.EditMarca)
        Me.Controls.Add(Me.EditRubro)
        Me.Controls.Add(Me.DateTimePickerFechaCaducidad)
        Me.Controls.Add(Me.Observaciones)
        Me.Controls.Add(Me.lblLabels23)
        Me.Controls.Add(Me.FechaCaducidad)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.FechaStock)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.StockNuevo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PorcentajeIVA)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.AddSeccion)
        Me.Controls.Add(Me.CodigoSeccion)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.ImagenDeInternet)
        Me.Controls.Add(Me.FechaPedidoMask)
        Me.Controls.Add(Me.BorrarImagen)
        Me.Controls.Add(Me.AgregarImagen)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ImagenPic)
        Me.Controls.Add(Me.StockPedido)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.StockMinimo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AddDescripcion)
        Me.Controls.Add(Me.JrBtnNet15)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.picButtons)
        Me.Controls.Add(Me.AddEnvase)
        Me.Controls.Add(Me.CodigoEnvase)
        Me.Controls.Add(Me.AddProveedor)
        Me.Controls.Add(Me.AddUnidad)
        Me.Controls.Add(Me.AddMarca)
        Me.Controls.Add(Me.AddRubro)
        Me.Controls.Add(Me.BuscarCodigo)
        Me.Controls.Add(Me.ArticuloAGranel)
        Me.Controls.Add(Me.CodigoProveedor)
        Me.Controls.Add(Me.PrecioFactura)
        Me.Controls.Add(Me.PorcentajeUtilidad)
        Me.Controls.Add(Me.CantidadPorUnidad)
        Me.Controls.Add(Me.Costo)
        Me.Controls.Add(Me.CantidadStock)
        Me.Controls.Add(Me.CodigoUnidad)
        Me.Controls.Add(Me.TextoDescripcion)
        Me.Controls.Add(Me.CodigoMarca)
        Me.Controls.Add(Me.CodigoRubro)
        Me.Controls.Add(Me.CodigoBarras)
        Me.Controls.Add(Me.Buscar)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblLabels0)
        Me.Controls.Add(Me.lblLabels25)
        Me.Controls.Add(Me.lblLabels22)
        Me.Controls.Add(Me.lblLabels21)
        Me.Controls.Add(Me.lblLabels14)
        Me.Controls.Add(Me.Util01)
        Me.Controls.Add(Me.lblLabels8)
        Me.Controls.Add(Me.lblLabels7)
        Me.Controls.Add(Me.lblLabels6)
        Me.Controls.Add(Me.lblLabels5)
        Me.Controls.Add(Me.lblLabels4)
        Me.Controls.Add(Me.lblLabels3)
        Me.Controls.Add(Me.lblLabels2)
        Me.Controls.Add(Me.lblLabels1)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet7)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(284, 245)
        Me.Name = "ABMArticulos"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ABM Articulos"
        Me.picButtons.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagenPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
