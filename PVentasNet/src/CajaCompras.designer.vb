Partial Class CajaCompras
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImagenPic = New System.Windows.Forms.PictureBox()
        Me.ElijeFechaCaducidad = New System.Windows.Forms.DateTimePicker()
        Me.BorraFecha = New System.Windows.Forms.Button()
        Me.BuffCodigo = New System.Windows.Forms.TextBox()
        Me.BuffContenido = New System.Windows.Forms.TextBox()
        Me.BuffUnidad = New System.Windows.Forms.TextBox()
        Me.BuffPrecio = New System.Windows.Forms.TextBox()
        Me.BuffPrecioUnidad = New System.Windows.Forms.TextBox()
        Me.BuffStock = New System.Windows.Forms.TextBox()
        Me.BuffArticulo = New System.Windows.Forms.TextBox()
        Me.Porcentaje = New System.Windows.Forms.TextBox()
        Me.BuffCantidad = New System.Windows.Forms.TextBox()
        Me.BotArticulos = New System.Windows.Forms.Button()
        Me.CodigoBarras = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.PanelCabecera = New System.Windows.Forms.Panel()
        Me.StockIndirecto = New System.Windows.Forms.CheckBox()
        Me.ImprimirListado = New System.Windows.Forms.CheckBox()
        Me.JrBtnNet2 = New JRBtnNets.JRBtnNet()
        Me.ActualizarStock = New System.Windows.Forms.CheckBox()
        Me.ActualizarCostosyPrecios = New System.Windows.Forms.CheckBox()
        Me.Compradores = New JRBtnNets.JRBtnNet()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.JRBtnNet6 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet3 = New JRBtnNets.JRBtnNet()
        Me.JRBtnNet9 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet18 = New JRBtnNets.JRBtnNet()
        Me.JRBtnNet7 = New JRBtnNets.JRBtnNet()
        Me.JRBtnNet8 = New JRBtnNets.JRBtnNet()
        Me.Articulos = New JRBtnNets.JRBtnNet()
        Me.Compra = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet12 = New JRBtnNets.JRBtnNet()
        Me.JRBtnNet1 = New JRBtnNets.JRBtnNet()
        Me.JRBtnNet5 = New JRBtnNets.JRBtnNet()
        Me.LabelJR10 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet16 = New JRBtnNets.JRBtnNet()
        Me.ImprimirPedido = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Items = New JRBtnNets.JRBtnNet()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FechaCaducidad = New System.Windows.Forms.TextBox()
        Me.VerCaducidad = New System.Windows.Forms.CheckBox()
        Me.LabelJR21 = New JRBtnNets.JRBtnNet()
        Me.PanelPrincipal = New System.Windows.Forms.Panel()
        CType(Me.ImagenPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCabecera.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImagenPic
        '
        Me.ImagenPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImagenPic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImagenPic.Location = New System.Drawing.Point(493, 2)
        Me.ImagenPic.Name = "ImagenPic"
        Me.ImagenPic.Size = New System.Drawing.Size(95, 69)
        Me.ImagenPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImagenPic.TabIndex = 112
        Me.ImagenPic.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ImagenPic, "Clic o tecla ""Z"" para hacer Zoom")
        '
        'ElijeFechaCaducidad
        '
        Me.ElijeFechaCaducidad.CustomFormat = " "
        Me.ElijeFechaCaducidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ElijeFechaCaducidad.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ElijeFechaCaducidad.Location = New System.Drawing.Point(427, 49)
        Me.ElijeFechaCaducidad.Name = "ElijeFechaCaducidad"
        Me.ElijeFechaCaducidad.Size = New System.Drawing.Size(18, 22)
        Me.ElijeFechaCaducidad.TabIndex = 184
        Me.ToolTip1.SetToolTip(Me.ElijeFechaCaducidad, "Elige Fecha Caducidad")
        '
        'BorraFecha
        '
        Me.BorraFecha.BackColor = System.Drawing.SystemColors.Control
        Me.BorraFecha.Cursor = System.Windows.Forms.Cursors.Default
        Me.BorraFecha.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BorraFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorraFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BorraFecha.Location = New System.Drawing.Point(445, 48)
        Me.BorraFecha.Name = "BorraFecha"
        Me.BorraFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BorraFecha.Size = New System.Drawing.Size(20, 24)
        Me.BorraFecha.TabIndex = 185
        Me.BorraFecha.Text = "X"
        Me.ToolTip1.SetToolTip(Me.BorraFecha, "Borra Fecha")
        Me.BorraFecha.UseVisualStyleBackColor = False
        '
        'BuffCodigo
        '
        Me.BuffCodigo.AcceptsReturn = True
        Me.BuffCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.BuffCodigo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BuffCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuffCodigo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuffCodigo.Location = New System.Drawing.Point(53, 90)
        Me.BuffCodigo.MaxLength = 0
        Me.BuffCodigo.Name = "BuffCodigo"
        Me.BuffCodigo.ReadOnly = True
        Me.BuffCodigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffCodigo.Size = New System.Drawing.Size(133, 22)
        Me.BuffCodigo.TabIndex = 12
        Me.BuffCodigo.TabStop = False
        Me.BuffCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BuffContenido
        '
        Me.BuffContenido.AcceptsReturn = True
        Me.BuffContenido.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuffContenido.BackColor = System.Drawing.SystemColors.Window
        Me.BuffContenido.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BuffContenido.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuffContenido.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuffContenido.Location = New System.Drawing.Point(610, 90)
        Me.BuffContenido.MaxLength = 0
        Me.BuffContenido.Name = "BuffContenido"
        Me.BuffContenido.ReadOnly = True
        Me.BuffContenido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffContenido.Size = New System.Drawing.Size(69, 22)
        Me.BuffContenido.TabIndex = 27
        Me.BuffContenido.TabStop = False
        Me.BuffContenido.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BuffUnidad
        '
        Me.BuffUnidad.AcceptsReturn = True
        Me.BuffUnidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuffUnidad.BackColor = System.Drawing.SystemColors.Window
        Me.BuffUnidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BuffUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuffUnidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuffUnidad.Location = New System.Drawing.Point(686, 90)
        Me.BuffUnidad.MaxLength = 0
        Me.BuffUnidad.Name = "BuffUnidad"
        Me.BuffUnidad.ReadOnly = True
        Me.BuffUnidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffUnidad.Size = New System.Drawing.Size(69, 22)
        Me.BuffUnidad.TabIndex = 26
        Me.BuffUnidad.TabStop = False
        Me.BuffUnidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BuffPrecio
        '
        Me.BuffPrecio.AcceptsReturn = True
        Me.BuffPrecio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuffPrecio.BackColor = System.Drawing.SystemColors.Window
        Me.BuffPrecio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BuffPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuffPrecio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuffPrecio.Location = New System.Drawing.Point(916, 90)
        Me.BuffPrecio.MaxLength = 0
        Me.BuffPrecio.Name = "BuffPrecio"
        Me.BuffPrecio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffPrecio.Size = New System.Drawing.Size(88, 22)
        Me.BuffPrecio.TabIndex = 6
        Me.BuffPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BuffPrecioUnidad
        '
        Me.BuffPrecioUnidad.AcceptsReturn = True
        Me.BuffPrecioUnidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuffPrecioUnidad.BackColor = System.Drawing.SystemColors.Window
        Me.BuffPrecioUnidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BuffPrecioUnidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuffPrecioUnidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuffPrecioUnidad.Location = New System.Drawing.Point(762, 90)
        Me.BuffPrecioUnidad.MaxLength = 0
        Me.BuffPrecioUnidad.Name = "BuffPrecioUnidad"
        Me.BuffPrecioUnidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffPrecioUnidad.Size = New System.Drawing.Size(88, 22)
        Me.BuffPrecioUnidad.TabIndex = 4
        Me.BuffPrecioUnidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BuffStock
        '
        Me.BuffStock.AcceptsReturn = True
        Me.BuffStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuffStock.BackColor = System.Drawing.SystemColors.Window
        Me.BuffStock.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BuffStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuffStock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuffStock.Location = New System.Drawing.Point(527, 90)
        Me.BuffStock.MaxLength = 0
        Me.BuffStock.Name = "BuffStock"
        Me.BuffStock.ReadOnly = True
        Me.BuffStock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffStock.Size = New System.Drawing.Size(75, 22)
        Me.BuffStock.TabIndex = 16
        Me.BuffStock.TabStop = False
        Me.BuffStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BuffArticulo
        '
        Me.BuffArticulo.AcceptsReturn = True
        Me.BuffArticulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuffArticulo.BackColor = System.Drawing.SystemColors.Window
        Me.BuffArticulo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BuffArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuffArticulo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuffArticulo.Location = New System.Drawing.Point(191, 90)
        Me.BuffArticulo.MaxLength = 0
        Me.BuffArticulo.Name = "BuffArticulo"
        Me.BuffArticulo.ReadOnly = True
        Me.BuffArticulo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffArticulo.Size = New System.Drawing.Size(331, 22)
        Me.BuffArticulo.TabIndex = 15
        Me.BuffArticulo.TabStop = False
        Me.BuffArticulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Porcentaje
        '
        Me.Porcentaje.AcceptsReturn = True
        Me.Porcentaje.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Porcentaje.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Porcentaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Porcentaje.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Porcentaje.Location = New System.Drawing.Point(218, 50)
        Me.Porcentaje.MaxLength = 0
        Me.Porcentaje.Name = "Porcentaje"
        Me.Porcentaje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Porcentaje.Size = New System.Drawing.Size(47, 20)
        Me.Porcentaje.TabIndex = 2
        Me.Porcentaje.Text = "100"
        Me.Porcentaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BuffCantidad
        '
        Me.BuffCantidad.AcceptsReturn = True
        Me.BuffCantidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BuffCantidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BuffCantidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BuffCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuffCantidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuffCantidad.Location = New System.Drawing.Point(855, 86)
        Me.BuffCantidad.MaxLength = 0
        Me.BuffCantidad.Name = "BuffCantidad"
        Me.BuffCantidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffCantidad.Size = New System.Drawing.Size(56, 29)
        Me.BuffCantidad.TabIndex = 5
        Me.BuffCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BotArticulos
        '
        Me.BotArticulos.BackColor = System.Drawing.SystemColors.Control
        Me.BotArticulos.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotArticulos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotArticulos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotArticulos.Location = New System.Drawing.Point(140, 49)
        Me.BotArticulos.Name = "BotArticulos"
        Me.BotArticulos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotArticulos.Size = New System.Drawing.Size(73, 22)
        Me.BotArticulos.TabIndex = 1
        Me.BotArticulos.Text = "(F8)"
        Me.BotArticulos.UseVisualStyleBackColor = False
        '
        'CodigoBarras
        '
        Me.CodigoBarras.AcceptsReturn = True
        Me.CodigoBarras.BackColor = System.Drawing.SystemColors.Window
        Me.CodigoBarras.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CodigoBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodigoBarras.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodigoBarras.Location = New System.Drawing.Point(19, 50)
        Me.CodigoBarras.MaxLength = 0
        Me.CodigoBarras.Name = "CodigoBarras"
        Me.CodigoBarras.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodigoBarras.Size = New System.Drawing.Size(115, 22)
        Me.CodigoBarras.TabIndex = 0
        Me.CodigoBarras.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label110.Location = New System.Drawing.Point(7, 91)
        Me.Label110.Name = "Label110"
        Me.Label110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label110.Size = New System.Drawing.Size(41, 13)
        Me.Label110.TabIndex = 41
        Me.Label110.Text = "Buffer"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(236, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(16, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "%"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label111.Location = New System.Drawing.Point(96, 72)
        Me.Label111.Name = "Label111"
        Me.Label111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label111.Size = New System.Drawing.Size(46, 13)
        Me.Label111.TabIndex = 31
        Me.Label111.Text = "Código"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(597, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(98, 13)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "Contenido/Talle"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(694, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(47, 13)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Unidad"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(924, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(72, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Costo Total"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(764, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(85, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Costo/Unidad"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(546, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Stock"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(330, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(52, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Artículo"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(854, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Cantidad"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(35, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(96, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Ingresar Código"
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.AllowUserToDeleteRows = False
        Me.DataGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGrid1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGrid1.GridColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.DataGrid1.Location = New System.Drawing.Point(17, 213)
        Me.DataGrid1.MultiSelect = False
        Me.DataGrid1.Name = "DataGrid1"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid1.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGrid1.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid1.Size = New System.Drawing.Size(977, 264)
        Me.DataGrid1.TabIndex = 7
        '
        'PanelCabecera
        '
        Me.PanelCabecera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCabecera.BackColor = System.Drawing.Color.Transparent
        Me.PanelCabecera.Controls.Add(Me.StockIndirecto)
        Me.PanelCabecera.Controls.Add(Me.ImprimirListado)
        Me.PanelCabecera.Controls.Add(Me.JrBtnNet2)
        Me.PanelCabecera.Controls.Add(Me.ActualizarStock)
        Me.PanelCabecera.Controls.Add(Me.ActualizarCostosyPrecios)
        Me.PanelCabecera.Controls.Add(Me.Compradores)
        Me.PanelCabecera.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelCabecera.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 36)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PanelCabecera.Size = New System.Drawing.Size(1008, 52)
        Me.PanelCabecera.TabIndex = 81
        Me.PanelCabecera.TabStop = True
        '
        'StockIndirecto
        '
        Me.StockIndirecto.AutoSize = True
        Me.StockIndirecto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockIndirecto.Location = New System.Drawing.Point(265, 27)
        Me.StockIndirecto.Name = "StockIndirecto"
        Me.StockIndirecto.Size = New System.Drawing.Size(281, 17)
        Me.StockIndirecto.TabIndex = 154
        Me.StockIndirecto.Text = "Stock a sucursales (via nube o medio digital)"
        Me.StockIndirecto.UseVisualStyleBackColor = True
        '
        'ImprimirListado
        '
        Me.ImprimirListado.AutoSize = True
        Me.ImprimirListado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImprimirListado.Location = New System.Drawing.Point(265, 7)
        Me.ImprimirListado.Name = "ImprimirListado"
        Me.ImprimirListado.Size = New System.Drawing.Size(140, 17)
        Me.ImprimirListado.TabIndex = 153
        Me.ImprimirListado.Text = "Imprimir Listado (F3)"
        Me.ImprimirListado.UseVisualStyleBackColor = True
        '
        'JrBtnNet2
        '
        Me.JrBtnNet2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet2.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatSimple
        Me.JrBtnNet2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.JrBtnNet2.BordeEsquinaMixto = True
        Me.JrBtnNet2.BotonBisel = CType(3, Short)
        Me.JrBtnNet2.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBordeExterno
        Me.JrBtnNet2.BotonBordeBisel = CType(3, Short)
        Me.JrBtnNet2.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet2.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet2.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet2.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet2.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet2.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade3d2
        Me.JrBtnNet2.BotRedondeo = CType(10, Short)
        Me.JrBtnNet2.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus
        Me.JrBtnNet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet2.Función = JRBtnNets.JRBtnNet.FuncConstants.Desplazable4d
        Me.JrBtnNet2.Location = New System.Drawing.Point(950, 3)
        Me.JrBtnNet2.Name = "JrBtnNet2"
        Me.JrBtnNet2.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet2.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet2.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JrBtnNet2.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JrBtnNet2.ShapeAlto = CType(60, Short)
        Me.JrBtnNet2.ShapeAncho = CType(180, Short)
        Me.JrBtnNet2.ShapeBorde = CType(1, Short)
        Me.JrBtnNet2.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JrBtnNet2.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JrBtnNet2.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JrBtnNet2.Size = New System.Drawing.Size(48, 46)
        Me.JrBtnNet2.T3D = JRBtnNets.JRBtnNet.TextConstants.Fuego
        Me.JrBtnNet2.T3DBisel = CType(10, Short)
        Me.JrBtnNet2.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet2.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet2.T3DSombraColor1 = System.Drawing.Color.Red
        Me.JrBtnNet2.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.TabIndex = 13
        Me.JrBtnNet2.Text = "JrBtnNet2"
        Me.JrBtnNet2.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JrBtnNet2.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JrBtnNet2.Texto = "?"
        Me.JrBtnNet2.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.TextoFadeX = CType(-1, Short)
        Me.JrBtnNet2.TextoFadeY = CType(-4, Short)
        Me.JrBtnNet2.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toVertical
        Me.JrBtnNet2.TextoOrwide = CType(0, Short)
        Me.JrBtnNet2.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnDNoDesplaza
        Me.JrBtnNet2.Value = False
        '
        'ActualizarStock
        '
        Me.ActualizarStock.AutoSize = True
        Me.ActualizarStock.Enabled = False
        Me.ActualizarStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActualizarStock.Location = New System.Drawing.Point(33, 27)
        Me.ActualizarStock.Name = "ActualizarStock"
        Me.ActualizarStock.Size = New System.Drawing.Size(119, 17)
        Me.ActualizarStock.TabIndex = 131
        Me.ActualizarStock.Text = "Actualizar Stock"
        Me.ActualizarStock.UseVisualStyleBackColor = True
        '
        'ActualizarCostosyPrecios
        '
        Me.ActualizarCostosyPrecios.AutoSize = True
        Me.ActualizarCostosyPrecios.Enabled = False
        Me.ActualizarCostosyPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActualizarCostosyPrecios.Location = New System.Drawing.Point(33, 7)
        Me.ActualizarCostosyPrecios.Name = "ActualizarCostosyPrecios"
        Me.ActualizarCostosyPrecios.Size = New System.Drawing.Size(180, 17)
        Me.ActualizarCostosyPrecios.TabIndex = 130
        Me.ActualizarCostosyPrecios.Text = "Actualizar Costos y Precios"
        Me.ActualizarCostosyPrecios.UseVisualStyleBackColor = True
        '
        'Compradores
        '
        Me.Compradores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Compradores.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatSimple
        Me.Compradores.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Compradores.BordeEsquinaMixto = True
        Me.Compradores.BotonBisel = CType(1, Short)
        Me.Compradores.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdCircunferencia
        Me.Compradores.BotonBordeBisel = CType(1, Short)
        Me.Compradores.BotonBordeMeseta = CType(0, Short)
        Me.Compradores.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Compradores.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.Compradores.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Compradores.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Compradores.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade5
        Me.Compradores.BotRedondeo = CType(3, Short)
        Me.Compradores.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus3d1
        Me.Compradores.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Compradores.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Compradores.Función = JRBtnNets.JRBtnNet.FuncConstants.Desplazable4d
        Me.Compradores.Location = New System.Drawing.Point(560, 5)
        Me.Compradores.Name = "Compradores"
        Me.Compradores.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Compradores.SelectGrupo = CType(0, Byte)
        Me.Compradores.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.Compradores.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.Compradores.ShapeAlto = CType(60, Short)
        Me.Compradores.ShapeAncho = CType(180, Short)
        Me.Compradores.ShapeBorde = CType(1, Short)
        Me.Compradores.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Compradores.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.Compradores.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Compradores.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.Compradores.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.Compradores.Size = New System.Drawing.Size(384, 40)
        Me.Compradores.T3D = JRBtnNets.JRBtnNet.TextConstants.RelieveHC
        Me.Compradores.T3DBisel = CType(10, Short)
        Me.Compradores.T3DColorBisel = System.Drawing.Color.White
        Me.Compradores.T3DProfSombra = CType(7, Short)
        Me.Compradores.T3DSombraColor1 = System.Drawing.Color.Black
        Me.Compradores.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Compradores.TabIndex = 13
        Me.Compradores.Text = "JRBtnNet3"
        Me.Compradores.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.Compradores.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.Compradores.Texto = "(F4) Empleado N°:"
        Me.Compradores.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Compradores.TextoFadeX = CType(0, Short)
        Me.Compradores.TextoFadeY = CType(0, Short)
        Me.Compradores.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Compradores.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.Compradores.TextoOrwide = CType(0, Short)
        Me.Compradores.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.Compradores.Value = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Panel2.Controls.Add(Me.JRBtnNet6)
        Me.Panel2.Controls.Add(Me.JrBtnNet3)
        Me.Panel2.Controls.Add(Me.JRBtnNet9)
        Me.Panel2.Controls.Add(Me.JrBtnNet18)
        Me.Panel2.Controls.Add(Me.JRBtnNet7)
        Me.Panel2.Controls.Add(Me.JRBtnNet8)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Panel2.Location = New System.Drawing.Point(0, 483)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel2.Size = New System.Drawing.Size(1008, 77)
        Me.Panel2.TabIndex = 86
        Me.Panel2.TabStop = True
        '
        'JRBtnNet6
        '
        Me.JRBtnNet6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JRBtnNet6.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatSimple
        Me.JRBtnNet6.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet6.BordeEsquinaMixto = True
        Me.JRBtnNet6.BotonBisel = CType(1, Short)
        Me.JRBtnNet6.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.JRBtnNet6.BotonBordeBisel = CType(4, Short)
        Me.JRBtnNet6.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet6.BotonColor1 = System.Drawing.Color.OrangeRed
        Me.JRBtnNet6.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet6.BotonColor3 = System.Drawing.Color.OrangeRed
        Me.JRBtnNet6.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet6.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Gradiente
        Me.JRBtnNet6.BotRedondeo = CType(0, Short)
        Me.JRBtnNet6.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus
        Me.JRBtnNet6.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet6.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.JRBtnNet6.Location = New System.Drawing.Point(666, 4)
        Me.JRBtnNet6.Name = "JRBtnNet6"
        Me.JRBtnNet6.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet6.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet6.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JRBtnNet6.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JRBtnNet6.ShapeAlto = CType(60, Short)
        Me.JRBtnNet6.ShapeAncho = CType(180, Short)
        Me.JRBtnNet6.ShapeBorde = CType(1, Short)
        Me.JRBtnNet6.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet6.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JRBtnNet6.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet6.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JRBtnNet6.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JRBtnNet6.Size = New System.Drawing.Size(328, 71)
        Me.JRBtnNet6.T3D = JRBtnNets.JRBtnNet.TextConstants.Fuego
        Me.JRBtnNet6.T3DBisel = CType(10, Short)
        Me.JRBtnNet6.T3DColorBisel = System.Drawing.Color.Gold
        Me.JRBtnNet6.T3DProfSombra = CType(5, Short)
        Me.JRBtnNet6.T3DSombraColor1 = System.Drawing.Color.Gold
        Me.JRBtnNet6.T3DSombraColor2 = System.Drawing.Color.Black
        Me.JRBtnNet6.TabIndex = 218
        Me.JRBtnNet6.Text = "JRBtnNet6"
        Me.JRBtnNet6.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JRBtnNet6.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JRBtnNet6.Texto = "Total $ 100,00"
        Me.JRBtnNet6.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet6.TextoFadeX = CType(0, Short)
        Me.JRBtnNet6.TextoFadeY = CType(0, Short)
        Me.JRBtnNet6.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet6.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JRBtnNet6.TextoOrwide = CType(0, Short)
        Me.JRBtnNet6.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JRBtnNet6.Value = False
        '
        'JrBtnNet3
        '
        Me.JrBtnNet3.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatSimple
        Me.JrBtnNet3.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.JrBtnNet3.BordeEsquinaMixto = True
        Me.JrBtnNet3.BotonBisel = CType(1, Short)
        Me.JrBtnNet3.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdCircunferencia
        Me.JrBtnNet3.BotonBordeBisel = CType(1, Short)
        Me.JrBtnNet3.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet3.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet3.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet3.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JrBtnNet3.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JrBtnNet3.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade5
        Me.JrBtnNet3.BotRedondeo = CType(3, Short)
        Me.JrBtnNet3.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus3d1
        Me.JrBtnNet3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet3.Función = JRBtnNets.JRBtnNet.FuncConstants.Desplazable4d
        Me.JrBtnNet3.Location = New System.Drawing.Point(445, 40)
        Me.JrBtnNet3.Name = "JrBtnNet3"
        Me.JrBtnNet3.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet3.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet3.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JrBtnNet3.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JrBtnNet3.ShapeAlto = CType(60, Short)
        Me.JrBtnNet3.ShapeAncho = CType(180, Short)
        Me.JrBtnNet3.ShapeBorde = CType(1, Short)
        Me.JrBtnNet3.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JrBtnNet3.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JrBtnNet3.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JrBtnNet3.Size = New System.Drawing.Size(210, 34)
        Me.JrBtnNet3.T3D = JRBtnNets.JRBtnNet.TextConstants.RelieveHC
        Me.JrBtnNet3.T3DBisel = CType(10, Short)
        Me.JrBtnNet3.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet3.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet3.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet3.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.TabIndex = 91
        Me.JrBtnNet3.TabStop = False
        Me.JrBtnNet3.Text = "JrBtnNet3"
        Me.JrBtnNet3.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JrBtnNet3.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JrBtnNet3.Texto = "(F12) Salir"
        Me.JrBtnNet3.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet3.TextoFadeX = CType(0, Short)
        Me.JrBtnNet3.TextoFadeY = CType(0, Short)
        Me.JrBtnNet3.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JrBtnNet3.TextoOrwide = CType(0, Short)
        Me.JrBtnNet3.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JrBtnNet3.Value = False
        '
        'JRBtnNet9
        '
        Me.JRBtnNet9.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatSimple
        Me.JRBtnNet9.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.JRBtnNet9.BordeEsquinaMixto = True
        Me.JRBtnNet9.BotonBisel = CType(1, Short)
        Me.JRBtnNet9.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdCircunferencia
        Me.JRBtnNet9.BotonBordeBisel = CType(1, Short)
        Me.JRBtnNet9.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet9.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet9.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet9.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet9.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet9.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade5
        Me.JRBtnNet9.BotRedondeo = CType(3, Short)
        Me.JRBtnNet9.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus3d1
        Me.JRBtnNet9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet9.Función = JRBtnNets.JRBtnNet.FuncConstants.Desplazable4d
        Me.JRBtnNet9.Location = New System.Drawing.Point(14, 4)
        Me.JRBtnNet9.Name = "JRBtnNet9"
        Me.JRBtnNet9.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet9.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet9.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JRBtnNet9.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JRBtnNet9.ShapeAlto = CType(60, Short)
        Me.JRBtnNet9.ShapeAncho = CType(180, Short)
        Me.JRBtnNet9.ShapeBorde = CType(1, Short)
        Me.JRBtnNet9.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet9.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JRBtnNet9.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet9.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JRBtnNet9.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JRBtnNet9.Size = New System.Drawing.Size(210, 68)
        Me.JRBtnNet9.T3D = JRBtnNets.JRBtnNet.TextConstants.RelieveHC
        Me.JRBtnNet9.T3DBisel = CType(10, Short)
        Me.JRBtnNet9.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet9.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet9.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet9.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet9.TabIndex = 8
        Me.JRBtnNet9.Text = "JRBtnNet9"
        Me.JRBtnNet9.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JRBtnNet9.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JRBtnNet9.Texto = "(F9)  Pago"
        Me.JRBtnNet9.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet9.TextoFadeX = CType(0, Short)
        Me.JRBtnNet9.TextoFadeY = CType(0, Short)
        Me.JRBtnNet9.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet9.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JRBtnNet9.TextoOrwide = CType(0, Short)
        Me.JRBtnNet9.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JRBtnNet9.Value = False
        '
        'JrBtnNet18
        '
        Me.JrBtnNet18.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatSimple
        Me.JrBtnNet18.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.JrBtnNet18.BordeEsquinaMixto = True
        Me.JrBtnNet18.BotonBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdCircunferencia
        Me.JrBtnNet18.BotonBordeBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet18.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet18.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet18.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JrBtnNet18.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JrBtnNet18.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade5
        Me.JrBtnNet18.BotRedondeo = CType(3, Short)
        Me.JrBtnNet18.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus3d1
        Me.JrBtnNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet18.Función = JRBtnNets.JRBtnNet.FuncConstants.Desplazable4d
        Me.JrBtnNet18.Location = New System.Drawing.Point(445, 3)
        Me.JrBtnNet18.Name = "JrBtnNet18"
        Me.JrBtnNet18.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet18.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet18.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JrBtnNet18.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JrBtnNet18.ShapeAlto = CType(60, Short)
        Me.JrBtnNet18.ShapeAncho = CType(180, Short)
        Me.JrBtnNet18.ShapeBorde = CType(1, Short)
        Me.JrBtnNet18.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JrBtnNet18.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JrBtnNet18.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JrBtnNet18.Size = New System.Drawing.Size(210, 34)
        Me.JrBtnNet18.T3D = JRBtnNets.JRBtnNet.TextConstants.RelieveHC
        Me.JrBtnNet18.T3DBisel = CType(10, Short)
        Me.JrBtnNet18.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet18.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet18.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet18.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.TabIndex = 11
        Me.JrBtnNet18.TabStop = False
        Me.JrBtnNet18.Text = "JrBtnNet3"
        Me.JrBtnNet18.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JrBtnNet18.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JrBtnNet18.Texto = "(F10) Imprimir Pedido"
        Me.JrBtnNet18.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet18.TextoFadeX = CType(0, Short)
        Me.JrBtnNet18.TextoFadeY = CType(0, Short)
        Me.JrBtnNet18.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JrBtnNet18.TextoOrwide = CType(0, Short)
        Me.JrBtnNet18.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JrBtnNet18.Value = False
        '
        'JRBtnNet7
        '
        Me.JRBtnNet7.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatSimple
        Me.JRBtnNet7.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.JRBtnNet7.BordeEsquinaMixto = True
        Me.JRBtnNet7.BotonBisel = CType(1, Short)
        Me.JRBtnNet7.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdCircunferencia
        Me.JRBtnNet7.BotonBordeBisel = CType(1, Short)
        Me.JRBtnNet7.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet7.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet7.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet7.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet7.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet7.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade5
        Me.JRBtnNet7.BotRedondeo = CType(3, Short)
        Me.JRBtnNet7.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus3d1
        Me.JRBtnNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet7.Función = JRBtnNets.JRBtnNet.FuncConstants.Desplazable4d
        Me.JRBtnNet7.Location = New System.Drawing.Point(230, 39)
        Me.JRBtnNet7.Name = "JRBtnNet7"
        Me.JRBtnNet7.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet7.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet7.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JRBtnNet7.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JRBtnNet7.ShapeAlto = CType(60, Short)
        Me.JRBtnNet7.ShapeAncho = CType(180, Short)
        Me.JRBtnNet7.ShapeBorde = CType(1, Short)
        Me.JRBtnNet7.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet7.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JRBtnNet7.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet7.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JRBtnNet7.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JRBtnNet7.Size = New System.Drawing.Size(210, 34)
        Me.JRBtnNet7.T3D = JRBtnNets.JRBtnNet.TextConstants.RelieveHC
        Me.JRBtnNet7.T3DBisel = CType(10, Short)
        Me.JRBtnNet7.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet7.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet7.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet7.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet7.TabIndex = 9
        Me.JRBtnNet7.Text = "JRBtnNet7"
        Me.JRBtnNet7.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JRBtnNet7.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JRBtnNet7.Texto = "(F6) Cancelar Todo"
        Me.JRBtnNet7.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet7.TextoFadeX = CType(0, Short)
        Me.JRBtnNet7.TextoFadeY = CType(0, Short)
        Me.JRBtnNet7.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet7.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JRBtnNet7.TextoOrwide = CType(0, Short)
        Me.JRBtnNet7.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JRBtnNet7.Value = False
        '
        'JRBtnNet8
        '
        Me.JRBtnNet8.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatSimple
        Me.JRBtnNet8.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.JRBtnNet8.BordeEsquinaMixto = True
        Me.JRBtnNet8.BotonBisel = CType(1, Short)
        Me.JRBtnNet8.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdCircunferencia
        Me.JRBtnNet8.BotonBordeBisel = CType(1, Short)
        Me.JRBtnNet8.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet8.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet8.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet8.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet8.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet8.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade5
        Me.JRBtnNet8.BotRedondeo = CType(3, Short)
        Me.JRBtnNet8.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus3d1
        Me.JRBtnNet8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet8.Función = JRBtnNets.JRBtnNet.FuncConstants.Desplazable4d
        Me.JRBtnNet8.Location = New System.Drawing.Point(230, 3)
        Me.JRBtnNet8.Name = "JRBtnNet8"
        Me.JRBtnNet8.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet8.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet8.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JRBtnNet8.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JRBtnNet8.ShapeAlto = CType(60, Short)
        Me.JRBtnNet8.ShapeAncho = CType(180, Short)
        Me.JRBtnNet8.ShapeBorde = CType(1, Short)
        Me.JRBtnNet8.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet8.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JRBtnNet8.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet8.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JRBtnNet8.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JRBtnNet8.Size = New System.Drawing.Size(210, 34)
        Me.JRBtnNet8.T3D = JRBtnNets.JRBtnNet.TextConstants.RelieveHC
        Me.JRBtnNet8.T3DBisel = CType(10, Short)
        Me.JRBtnNet8.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet8.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet8.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet8.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet8.TabIndex = 10
        Me.JRBtnNet8.Text = "JRBtnNet8"
        Me.JRBtnNet8.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JRBtnNet8.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JRBtnNet8.Texto = "(F5) Eliminar Ítem"
        Me.JRBtnNet8.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet8.TextoFadeX = CType(0, Short)
        Me.JRBtnNet8.TextoFadeY = CType(0, Short)
        Me.JRBtnNet8.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet8.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JRBtnNet8.TextoOrwide = CType(0, Short)
        Me.JRBtnNet8.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JRBtnNet8.Value = False
        '
        'Articulos
        '
        Me.Articulos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Articulos.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.Articulos.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Articulos.BordeEsquinaMixto = True
        Me.Articulos.BotonBisel = CType(1, Short)
        Me.Articulos.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.Articulos.BotonBordeBisel = CType(0, Short)
        Me.Articulos.BotonBordeMeseta = CType(0, Short)
        Me.Articulos.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Articulos.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Articulos.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Articulos.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Articulos.BotonGradiente = JRBtnNets.JRBtnNet.Fade.VerticalRota2
        Me.Articulos.BotRedondeo = CType(0, Short)
        Me.Articulos.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.XPFocus
        Me.Articulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Articulos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Articulos.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.Articulos.Location = New System.Drawing.Point(573, 43)
        Me.Articulos.Name = "Articulos"
        Me.Articulos.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Articulos.SelectGrupo = CType(0, Byte)
        Me.Articulos.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.Articulos.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.Articulos.ShapeAlto = CType(60, Short)
        Me.Articulos.ShapeAncho = CType(180, Short)
        Me.Articulos.ShapeBorde = CType(1, Short)
        Me.Articulos.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Articulos.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.Articulos.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Articulos.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.Articulos.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.Articulos.Size = New System.Drawing.Size(197, 20)
        Me.Articulos.T3D = JRBtnNets.JRBtnNet.TextConstants.RelieveHC
        Me.Articulos.T3DBisel = CType(10, Short)
        Me.Articulos.T3DColorBisel = System.Drawing.Color.White
        Me.Articulos.T3DProfSombra = CType(7, Short)
        Me.Articulos.T3DSombraColor1 = System.Drawing.Color.Black
        Me.Articulos.T3DSombraColor2 = System.Drawing.Color.Transparent
        Me.Articulos.TabIndex = 107
        Me.Articulos.TabStop = False
        Me.Articulos.Text = "JrBtnNet13"
        Me.Articulos.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.Articulos.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.Articulos.Texto = "Artículos: 000"
        Me.Articulos.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Articulos.TextoFadeX = CType(0, Short)
        Me.Articulos.TextoFadeY = CType(0, Short)
        Me.Articulos.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Articulos.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.Articulos.TextoOrwide = CType(0, Short)
        Me.Articulos.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.Articulos.Value = False
        '
        'Compra
        '
        Me.Compra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Compra.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.Compra.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Compra.BordeEsquinaMixto = True
        Me.Compra.BotonBisel = CType(1, Short)
        Me.Compra.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.Compra.BotonBordeBisel = CType(0, Short)
        Me.Compra.BotonBordeMeseta = CType(0, Short)
        Me.Compra.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.Compra.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.Compra.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.Compra.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Compra.BotonGradiente = JRBtnNets.JRBtnNet.Fade.VerticalRota2
        Me.Compra.BotRedondeo = CType(0, Short)
        Me.Compra.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.XPFocus
        Me.Compra.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Compra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Compra.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.Compra.Location = New System.Drawing.Point(592, 9)
        Me.Compra.Name = "Compra"
        Me.Compra.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Compra.SelectGrupo = CType(0, Byte)
        Me.Compra.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.Compra.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.Compra.ShapeAlto = CType(60, Short)
        Me.Compra.ShapeAncho = CType(180, Short)
        Me.Compra.ShapeBorde = CType(1, Short)
        Me.Compra.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Compra.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.Compra.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Compra.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.Compra.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.Compra.Size = New System.Drawing.Size(214, 23)
        Me.Compra.T3D = JRBtnNets.JRBtnNet.TextConstants.RelieveHC
        Me.Compra.T3DBisel = CType(10, Short)
        Me.Compra.T3DColorBisel = System.Drawing.Color.White
        Me.Compra.T3DProfSombra = CType(7, Short)
        Me.Compra.T3DSombraColor1 = System.Drawing.Color.Black
        Me.Compra.T3DSombraColor2 = System.Drawing.Color.Transparent
        Me.Compra.TabIndex = 106
        Me.Compra.TabStop = False
        Me.Compra.Text = "JrBtnNet15"
        Me.Compra.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.Compra.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.Compra.Texto = "Compra N°: 000000"
        Me.Compra.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Compra.TextoFadeX = CType(0, Short)
        Me.Compra.TextoFadeY = CType(0, Short)
        Me.Compra.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Compra.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.Compra.TextoOrwide = CType(0, Short)
        Me.Compra.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.Compra.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.JrBtnNet14.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.VerticalRota2
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.JrBtnNet14.Location = New System.Drawing.Point(921, 39)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JrBtnNet14.Size = New System.Drawing.Size(71, 25)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.Fuego
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet14.TabIndex = 105
        Me.JrBtnNet14.TabStop = False
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JrBtnNet14.Texto = "Enter"
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JrBtnNet14.Value = False
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.JrBtnNet13.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.VerticalRota2
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.JrBtnNet13.Location = New System.Drawing.Point(850, 39)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JrBtnNet13.Size = New System.Drawing.Size(54, 23)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.Fuego
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet13.TabIndex = 103
        Me.JrBtnNet13.TabStop = False
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JrBtnNet13.Texto = "Ctl K"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet12
        '
        Me.JrBtnNet12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet12.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.JrBtnNet12.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet12.BordeEsquinaMixto = True
        Me.JrBtnNet12.BotonBisel = CType(1, Short)
        Me.JrBtnNet12.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.JrBtnNet12.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet12.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet12.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet12.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet12.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet12.BotonGradiente = JRBtnNets.JRBtnNet.Fade.VerticalRota2
        Me.JrBtnNet12.BotRedondeo = CType(0, Short)
        Me.JrBtnNet12.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus
        Me.JrBtnNet12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.JrBtnNet12.Location = New System.Drawing.Point(773, 40)
        Me.JrBtnNet12.Name = "JrBtnNet12"
        Me.JrBtnNet12.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet12.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet12.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JrBtnNet12.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JrBtnNet12.ShapeAlto = CType(60, Short)
        Me.JrBtnNet12.ShapeAncho = CType(180, Short)
        Me.JrBtnNet12.ShapeBorde = CType(1, Short)
        Me.JrBtnNet12.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JrBtnNet12.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JrBtnNet12.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JrBtnNet12.Size = New System.Drawing.Size(59, 23)
        Me.JrBtnNet12.T3D = JRBtnNets.JRBtnNet.TextConstants.Fuego
        Me.JrBtnNet12.T3DBisel = CType(10, Short)
        Me.JrBtnNet12.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet12.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet12.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet12.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet12.TabIndex = 101
        Me.JrBtnNet12.TabStop = False
        Me.JrBtnNet12.Text = "JrBtnNet12"
        Me.JrBtnNet12.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JrBtnNet12.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JrBtnNet12.Texto = "Ctl P"
        Me.JrBtnNet12.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet12.TextoFadeX = CType(0, Short)
        Me.JrBtnNet12.TextoFadeY = CType(0, Short)
        Me.JrBtnNet12.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JrBtnNet12.TextoOrwide = CType(0, Short)
        Me.JrBtnNet12.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JrBtnNet12.Value = False
        '
        'JRBtnNet1
        '
        Me.JRBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.JRBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.BordeEsquinaMixto = True
        Me.JRBtnNet1.BotonBisel = CType(1, Short)
        Me.JRBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.JRBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JRBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet1.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet1.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade5
        Me.JRBtnNet1.BotRedondeo = CType(0, Short)
        Me.JRBtnNet1.Dock = System.Windows.Forms.DockStyle.Top
        Me.JRBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus
        Me.JRBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.JRBtnNet1.Location = New System.Drawing.Point(0, 0)
        Me.JRBtnNet1.Name = "JRBtnNet1"
        Me.JRBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JRBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JRBtnNet1.ShapeAlto = CType(60, Short)
        Me.JRBtnNet1.ShapeAncho = CType(180, Short)
        Me.JRBtnNet1.ShapeBorde = CType(1, Short)
        Me.JRBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JRBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JRBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JRBtnNet1.Size = New System.Drawing.Size(1008, 36)
        Me.JRBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.Fuego
        Me.JRBtnNet1.T3DBisel = CType(10, Short)
        Me.JRBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet1.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.TabIndex = 80
        Me.JRBtnNet1.Text = "JRBtnNet1"
        Me.JRBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JRBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JRBtnNet1.Texto = "Compras"
        Me.JRBtnNet1.TextoColor = System.Drawing.Color.White
        Me.JRBtnNet1.TextoFadeX = CType(0, Short)
        Me.JRBtnNet1.TextoFadeY = CType(0, Short)
        Me.JRBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JRBtnNet1.TextoOrwide = CType(0, Short)
        Me.JRBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JRBtnNet1.Value = False
        '
        'JRBtnNet5
        '
        Me.JRBtnNet5.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.JRBtnNet5.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet5.BordeEsquinaMixto = True
        Me.JRBtnNet5.BotonBisel = CType(1, Short)
        Me.JRBtnNet5.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.JRBtnNet5.BotonBordeBisel = CType(0, Short)
        Me.JRBtnNet5.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet5.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JRBtnNet5.BotonColor2 = System.Drawing.Color.White
        Me.JRBtnNet5.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JRBtnNet5.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet5.BotonGradiente = JRBtnNets.JRBtnNet.Fade.VerticalRota2
        Me.JRBtnNet5.BotRedondeo = CType(0, Short)
        Me.JRBtnNet5.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus
        Me.JRBtnNet5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet5.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.JRBtnNet5.Location = New System.Drawing.Point(5, 4)
        Me.JRBtnNet5.Name = "JRBtnNet5"
        Me.JRBtnNet5.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet5.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet5.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JRBtnNet5.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JRBtnNet5.ShapeAlto = CType(60, Short)
        Me.JRBtnNet5.ShapeAncho = CType(180, Short)
        Me.JRBtnNet5.ShapeBorde = CType(1, Short)
        Me.JRBtnNet5.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet5.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JRBtnNet5.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet5.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JRBtnNet5.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JRBtnNet5.Size = New System.Drawing.Size(163, 24)
        Me.JRBtnNet5.T3D = JRBtnNets.JRBtnNet.TextConstants.Fuego
        Me.JRBtnNet5.T3DBisel = CType(10, Short)
        Me.JRBtnNet5.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet5.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet5.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JRBtnNet5.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet5.TabIndex = 82
        Me.JRBtnNet5.TabStop = False
        Me.JRBtnNet5.Text = "JRBtnNet5"
        Me.JRBtnNet5.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JRBtnNet5.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JRBtnNet5.Texto = "Enter,Ctl L,Esc"
        Me.JRBtnNet5.TextoColor = System.Drawing.Color.White
        Me.JRBtnNet5.TextoFadeX = CType(0, Short)
        Me.JRBtnNet5.TextoFadeY = CType(0, Short)
        Me.JRBtnNet5.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet5.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JRBtnNet5.TextoOrwide = CType(0, Short)
        Me.JRBtnNet5.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JRBtnNet5.Value = False
        '
        'LabelJR10
        '
        Me.LabelJR10.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.LabelJR10.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelJR10.BordeEsquinaMixto = True
        Me.LabelJR10.BotonBisel = CType(1, Short)
        Me.LabelJR10.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.LabelJR10.BotonBordeBisel = CType(0, Short)
        Me.LabelJR10.BotonBordeMeseta = CType(0, Short)
        Me.LabelJR10.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelJR10.BotonColor2 = System.Drawing.Color.White
        Me.LabelJR10.BotonColor3 = System.Drawing.SystemColors.Control
        Me.LabelJR10.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelJR10.BotonGradiente = JRBtnNets.JRBtnNet.Fade.VerticalRota2
        Me.LabelJR10.BotRedondeo = CType(0, Short)
        Me.LabelJR10.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus
        Me.LabelJR10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJR10.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.LabelJR10.Location = New System.Drawing.Point(193, 7)
        Me.LabelJR10.Name = "LabelJR10"
        Me.LabelJR10.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelJR10.SelectGrupo = CType(0, Byte)
        Me.LabelJR10.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.LabelJR10.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.LabelJR10.ShapeAlto = CType(60, Short)
        Me.LabelJR10.ShapeAncho = CType(180, Short)
        Me.LabelJR10.ShapeBorde = CType(1, Short)
        Me.LabelJR10.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelJR10.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.LabelJR10.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelJR10.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.LabelJR10.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.LabelJR10.Size = New System.Drawing.Size(92, 24)
        Me.LabelJR10.T3D = JRBtnNets.JRBtnNet.TextConstants.Fuego
        Me.LabelJR10.T3DBisel = CType(10, Short)
        Me.LabelJR10.T3DColorBisel = System.Drawing.Color.White
        Me.LabelJR10.T3DProfSombra = CType(7, Short)
        Me.LabelJR10.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelJR10.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelJR10.TabIndex = 87
        Me.LabelJR10.TabStop = False
        Me.LabelJR10.Text = "JrBtnNet10"
        Me.LabelJR10.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.LabelJR10.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.LabelJR10.Texto = "Ctl (%,/)"
        Me.LabelJR10.TextoColor = System.Drawing.Color.White
        Me.LabelJR10.TextoFadeX = CType(0, Short)
        Me.LabelJR10.TextoFadeY = CType(0, Short)
        Me.LabelJR10.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJR10.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.LabelJR10.TextoOrwide = CType(0, Short)
        Me.LabelJR10.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.LabelJR10.Value = False
        '
        'JrBtnNet16
        '
        Me.JrBtnNet16.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.JrBtnNet16.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.BordeEsquinaMixto = True
        Me.JrBtnNet16.BotonBisel = CType(1, Short)
        Me.JrBtnNet16.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.JrBtnNet16.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet16.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet16.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet16.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet16.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet16.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet16.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade5
        Me.JrBtnNet16.BotRedondeo = CType(0, Short)
        Me.JrBtnNet16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet16.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus
        Me.JrBtnNet16.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.JrBtnNet16.Location = New System.Drawing.Point(0, 560)
        Me.JrBtnNet16.Name = "JrBtnNet16"
        Me.JrBtnNet16.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet16.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet16.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.JrBtnNet16.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.JrBtnNet16.ShapeAlto = CType(60, Short)
        Me.JrBtnNet16.ShapeAncho = CType(180, Short)
        Me.JrBtnNet16.ShapeBorde = CType(1, Short)
        Me.JrBtnNet16.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JrBtnNet16.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.JrBtnNet16.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JrBtnNet16.Size = New System.Drawing.Size(1008, 41)
        Me.JrBtnNet16.T3D = JRBtnNets.JRBtnNet.TextConstants.Fuego
        Me.JrBtnNet16.T3DBisel = CType(10, Short)
        Me.JrBtnNet16.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet16.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet16.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet16.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.TabIndex = 109
        Me.JrBtnNet16.Text = "JrBtnNet16"
        Me.JrBtnNet16.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.JrBtnNet16.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.JrBtnNet16.Texto = ""
        Me.JrBtnNet16.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet16.TextoFadeX = CType(0, Short)
        Me.JrBtnNet16.TextoFadeY = CType(0, Short)
        Me.JrBtnNet16.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.JrBtnNet16.TextoOrwide = CType(0, Short)
        Me.JrBtnNet16.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.JrBtnNet16.Value = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.ShowHelp = True
        Me.PrintDialog1.UseEXDialog = True
        '
        'Items
        '
        Me.Items.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Items.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.Items.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Items.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Items.BordeEsquinaMixto = True
        Me.Items.BotonBisel = CType(1, Short)
        Me.Items.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.Items.BotonBordeBisel = CType(0, Short)
        Me.Items.BotonBordeMeseta = CType(0, Short)
        Me.Items.BotonColor1 = System.Drawing.Color.White
        Me.Items.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Items.BotonColor3 = System.Drawing.Color.Silver
        Me.Items.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Items.BotonGradiente = JRBtnNets.JRBtnNet.Fade.VerticalRota2
        Me.Items.BotRedondeo = CType(0, Short)
        Me.Items.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.XPFocus
        Me.Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Items.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Items.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.Items.Location = New System.Drawing.Point(808, 7)
        Me.Items.Name = "Items"
        Me.Items.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Items.SelectGrupo = CType(0, Byte)
        Me.Items.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.Items.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.Items.ShapeAlto = CType(60, Short)
        Me.Items.ShapeAncho = CType(180, Short)
        Me.Items.ShapeBorde = CType(1, Short)
        Me.Items.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Items.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.Items.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Items.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.Items.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.Items.Size = New System.Drawing.Size(124, 22)
        Me.Items.T3D = JRBtnNets.JRBtnNet.TextConstants.RelieveHC
        Me.Items.T3DBisel = CType(10, Short)
        Me.Items.T3DColorBisel = System.Drawing.Color.White
        Me.Items.T3DProfSombra = CType(7, Short)
        Me.Items.T3DSombraColor1 = System.Drawing.Color.Black
        Me.Items.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Items.TabIndex = 113
        Me.Items.TabStop = False
        Me.Items.Text = "JrBtnNet13"
        Me.Items.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.Items.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.Items.Texto = "Ítems: 000"
        Me.Items.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Items.TextoFadeX = CType(0, Short)
        Me.Items.TextoFadeY = CType(0, Short)
        Me.Items.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Items.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.Items.TextoOrwide = CType(0, Short)
        Me.Items.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.Items.Value = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(297, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "Fecha Caducidad"
        '
        'FechaCaducidad
        '
        Me.FechaCaducidad.AcceptsReturn = True
        Me.FechaCaducidad.BackColor = System.Drawing.SystemColors.Window
        Me.FechaCaducidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FechaCaducidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaCaducidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FechaCaducidad.Location = New System.Drawing.Point(270, 49)
        Me.FechaCaducidad.MaxLength = 0
        Me.FechaCaducidad.Name = "FechaCaducidad"
        Me.FechaCaducidad.ReadOnly = True
        Me.FechaCaducidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FechaCaducidad.Size = New System.Drawing.Size(156, 22)
        Me.FechaCaducidad.TabIndex = 183
        Me.FechaCaducidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VerCaducidad
        '
        Me.VerCaducidad.AutoSize = True
        Me.VerCaducidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerCaducidad.Location = New System.Drawing.Point(289, 10)
        Me.VerCaducidad.Name = "VerCaducidad"
        Me.VerCaducidad.Size = New System.Drawing.Size(148, 17)
        Me.VerCaducidad.TabIndex = 186
        Me.VerCaducidad.Text = "Ver Fecha Caducidad"
        Me.VerCaducidad.UseVisualStyleBackColor = True
        '
        'LabelJR21
        '
        Me.LabelJR21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelJR21.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.FlatGradiente
        Me.LabelJR21.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelJR21.BordeEsquinaMixto = True
        Me.LabelJR21.BotonBisel = CType(1, Short)
        Me.LabelJR21.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdSinBorde
        Me.LabelJR21.BotonBordeBisel = CType(0, Short)
        Me.LabelJR21.BotonBordeMeseta = CType(0, Short)
        Me.LabelJR21.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelJR21.BotonColor2 = System.Drawing.Color.White
        Me.LabelJR21.BotonColor3 = System.Drawing.SystemColors.Control
        Me.LabelJR21.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelJR21.BotonGradiente = JRBtnNets.JRBtnNet.Fade.VerticalRota2
        Me.LabelJR21.BotRedondeo = CType(0, Short)
        Me.LabelJR21.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.OSFocus
        Me.LabelJR21.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJR21.Función = JRBtnNets.JRBtnNet.FuncConstants.Fijo
        Me.LabelJR21.Location = New System.Drawing.Point(441, 8)
        Me.LabelJR21.Name = "LabelJR21"
        Me.LabelJR21.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelJR21.SelectGrupo = CType(0, Byte)
        Me.LabelJR21.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.sxCentrado
        Me.LabelJR21.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.syCentrado
        Me.LabelJR21.ShapeAlto = CType(60, Short)
        Me.LabelJR21.ShapeAncho = CType(180, Short)
        Me.LabelJR21.ShapeBorde = CType(1, Short)
        Me.LabelJR21.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelJR21.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.LabelJR21.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelJR21.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalBack
        Me.LabelJR21.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.LabelJR21.Size = New System.Drawing.Size(49, 21)
        Me.LabelJR21.T3D = JRBtnNets.JRBtnNet.TextConstants.Fuego
        Me.LabelJR21.T3DBisel = CType(10, Short)
        Me.LabelJR21.T3DColorBisel = System.Drawing.Color.White
        Me.LabelJR21.T3DProfSombra = CType(7, Short)
        Me.LabelJR21.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelJR21.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelJR21.TabIndex = 187
        Me.LabelJR21.TabStop = False
        Me.LabelJR21.Text = "JrBtnNet21"
        Me.LabelJR21.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txwCentrado
        Me.LabelJR21.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.txyCentrado
        Me.LabelJR21.Texto = "Ctl Z"
        Me.LabelJR21.TextoColor = System.Drawing.Color.White
        Me.LabelJR21.TextoFadeX = CType(0, Short)
        Me.LabelJR21.TextoFadeY = CType(0, Short)
        Me.LabelJR21.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJR21.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.toHorizontal
        Me.LabelJR21.TextoOrwide = CType(0, Short)
        Me.LabelJR21.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.updnNormal
        Me.LabelJR21.Value = False
        '
        'PanelPrincipal
        '
        Me.PanelPrincipal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPrincipal.Controls.Add(Me.JRBtnNet5)
        Me.PanelPrincipal.Controls.Add(Me.LabelJR21)
        Me.PanelPrincipal.Controls.Add(Me.LabelJR10)
        Me.PanelPrincipal.Controls.Add(Me.VerCaducidad)
        Me.PanelPrincipal.Controls.Add(Me.Label10)
        Me.PanelPrincipal.Controls.Add(Me.BorraFecha)
        Me.PanelPrincipal.Controls.Add(Me.Label14)
        Me.PanelPrincipal.Controls.Add(Me.ElijeFechaCaducidad)
        Me.PanelPrincipal.Controls.Add(Me.Label12)
        Me.PanelPrincipal.Controls.Add(Me.FechaCaducidad)
        Me.PanelPrincipal.Controls.Add(Me.Label13)
        Me.PanelPrincipal.Controls.Add(Me.Label1)
        Me.PanelPrincipal.Controls.Add(Me.Label16)
        Me.PanelPrincipal.Controls.Add(Me.Items)
        Me.PanelPrincipal.Controls.Add(Me.Label17)
        Me.PanelPrincipal.Controls.Add(Me.ImagenPic)
        Me.PanelPrincipal.Controls.Add(Me.Label18)
        Me.PanelPrincipal.Controls.Add(Me.Articulos)
        Me.PanelPrincipal.Controls.Add(Me.Label19)
        Me.PanelPrincipal.Controls.Add(Me.Compra)
        Me.PanelPrincipal.Controls.Add(Me.Label111)
        Me.PanelPrincipal.Controls.Add(Me.JrBtnNet14)
        Me.PanelPrincipal.Controls.Add(Me.Label11)
        Me.PanelPrincipal.Controls.Add(Me.JrBtnNet13)
        Me.PanelPrincipal.Controls.Add(Me.Label110)
        Me.PanelPrincipal.Controls.Add(Me.JrBtnNet12)
        Me.PanelPrincipal.Controls.Add(Me.CodigoBarras)
        Me.PanelPrincipal.Controls.Add(Me.BotArticulos)
        Me.PanelPrincipal.Controls.Add(Me.BuffCantidad)
        Me.PanelPrincipal.Controls.Add(Me.Porcentaje)
        Me.PanelPrincipal.Controls.Add(Me.BuffCodigo)
        Me.PanelPrincipal.Controls.Add(Me.BuffArticulo)
        Me.PanelPrincipal.Controls.Add(Me.BuffContenido)
        Me.PanelPrincipal.Controls.Add(Me.BuffStock)
        Me.PanelPrincipal.Controls.Add(Me.BuffUnidad)
        Me.PanelPrincipal.Controls.Add(Me.BuffPrecioUnidad)
        Me.PanelPrincipal.Controls.Add(Me.BuffPrecio)
        Me.PanelPrincipal.Location = New System.Drawing.Point(0, 88)
        Me.PanelPrincipal.Name = "PanelPrincipal"
        Me.PanelPrincipal.Size = New System.Drawing.Size(1008, 120)
        Me.PanelPrincipal.TabIndex = 188
        '
        'CajaCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 601)
        Me.Controls.Add(Me.PanelPrincipal)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.JRBtnNet1)
        Me.Controls.Add(Me.JrBtnNet16)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(215, 162)
        Me.Name = "CajaCompras"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Compras"
        Me.TransparencyKey = System.Drawing.Color.White
        CType(Me.ImagenPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCabecera.ResumeLayout(False)
        Me.PanelCabecera.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.PanelPrincipal.ResumeLayout(False)
        Me.PanelPrincipal.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
