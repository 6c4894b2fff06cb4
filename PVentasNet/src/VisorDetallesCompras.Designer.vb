<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisorDetallesCompras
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdDataGrid = New System.Windows.Forms.DataGridView()
        Me.JRBtnNet6 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet1 = New JRBtnNets.JRBtnNet()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.JrBtnNet2 = New JRBtnNets.JRBtnNet()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Proveedor = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Vendedores = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Cajas = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Hora2 = New System.Windows.Forms.DateTimePicker()
        Me.Hora1 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Fecha2 = New System.Windows.Forms.DateTimePicker()
        Me.Fecha1 = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Compra = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Producto = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Seccion = New System.Windows.Forms.ComboBox()
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.ExportarAExcel = New System.Windows.Forms.Button()
        CType(Me.grdDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDataGrid
        '
        Me.grdDataGrid.AllowUserToAddRows = False
        Me.grdDataGrid.AllowUserToDeleteRows = False
        Me.grdDataGrid.AllowUserToOrderColumns = True
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        Me.grdDataGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdDataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdDataGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdDataGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.grdDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdDataGrid.Location = New System.Drawing.Point(12, 43)
        Me.grdDataGrid.MultiSelect = False
        Me.grdDataGrid.Name = "grdDataGrid"
        Me.grdDataGrid.ReadOnly = True
        Me.grdDataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDataGrid.Size = New System.Drawing.Size(960, 312)
        Me.grdDataGrid.TabIndex = 115
        '
        'JRBtnNet6
        '
        Me.JRBtnNet6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.JRBtnNet6.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Estilo_XP1
        Me.JRBtnNet6.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet6.BordeEsquinaMixto = True
        Me.JRBtnNet6.BotonBisel = CType(1, Short)
        Me.JRBtnNet6.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Continuo
        Me.JRBtnNet6.BotonBordeBisel = CType(4, Short)
        Me.JRBtnNet6.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet6.BotonColor1 = System.Drawing.Color.Red
        Me.JRBtnNet6.BotonColor2 = System.Drawing.Color.Red
        Me.JRBtnNet6.BotonColor3 = System.Drawing.Color.Red
        Me.JRBtnNet6.BotonColorFondo = System.Drawing.Color.Red
        Me.JRBtnNet6.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Horizontal
        Me.JRBtnNet6.BotRedondeo = CType(0, Short)
        Me.JRBtnNet6.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.No
        Me.JRBtnNet6.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet6.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JRBtnNet6.Location = New System.Drawing.Point(564, 362)
        Me.JRBtnNet6.Name = "JRBtnNet6"
        Me.JRBtnNet6.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet6.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet6.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Medio
        Me.JRBtnNet6.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Medio
        Me.JRBtnNet6.ShapeAlto = CType(60, Short)
        Me.JRBtnNet6.ShapeAncho = CType(180, Short)
        Me.JRBtnNet6.ShapeBorde = CType(1, Short)
        Me.JRBtnNet6.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet6.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Continuo
        Me.JRBtnNet6.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet6.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.idxHatch_Checkerboard
        Me.JRBtnNet6.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.JRBtnNet6.Size = New System.Drawing.Size(408, 45)
        Me.JRBtnNet6.T3D = JRBtnNets.JRBtnNet.TextConstants.Arriba_Izquierda
        Me.JRBtnNet6.T3DBisel = CType(10, Short)
        Me.JRBtnNet6.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet6.T3DProfSombra = CType(5, Short)
        Me.JRBtnNet6.T3DSombraColor1 = System.Drawing.Color.White
        Me.JRBtnNet6.T3DSombraColor2 = System.Drawing.Color.Black
        Me.JRBtnNet6.TabIndex = 126
        Me.JRBtnNet6.Text = "JRBtnNet6"
        Me.JRBtnNet6.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centrado
        Me.JRBtnNet6.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centrado
        Me.JRBtnNet6.Texto = "Total $ 100,00"
        Me.JRBtnNet6.TextoColor = System.Drawing.Color.White
        Me.JRBtnNet6.TextoFadeX = CType(0, Short)
        Me.JRBtnNet6.TextoFadeY = CType(0, Short)
        Me.JRBtnNet6.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet6.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Horizontal
        Me.JRBtnNet6.TextoOrwide = CType(0, Short)
        Me.JRBtnNet6.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Init_center
        Me.JRBtnNet6.Value = False
        '
        'JrBtnNet1
        '
        Me.JrBtnNet1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Estilo_XP1
        Me.JrBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BordeEsquinaMixto = True
        Me.JrBtnNet1.BotonBisel = CType(1, Short)
        Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Continuo
        Me.JrBtnNet1.BotonBordeBisel = CType(4, Short)
        Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.Red
        Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.Red
        Me.JrBtnNet1.BotonColor3 = System.Drawing.Color.Red
        Me.JrBtnNet1.BotonColorFondo = System.Drawing.Color.LightSeaGreen
        Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Horizontal
        Me.JrBtnNet1.BotRedondeo = CType(0, Short)
        Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.No
        Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet1.Location = New System.Drawing.Point(11, 362)
        Me.JrBtnNet1.Name = "JrBtnNet1"
        Me.JrBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Medio
        Me.JrBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Medio
        Me.JrBtnNet1.ShapeAlto = CType(60, Short)
        Me.JrBtnNet1.ShapeAncho = CType(180, Short)
        Me.JrBtnNet1.ShapeBorde = CType(1, Short)
        Me.JrBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Continuo
        Me.JrBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.idxHatch_Checkerboard
        Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.JrBtnNet1.Size = New System.Drawing.Size(245, 45)
        Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.Arriba_Izquierda
        Me.JrBtnNet1.T3DBisel = CType(10, Short)
        Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet1.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.White
        Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.Color.Black
        Me.JrBtnNet1.TabIndex = 132
        Me.JrBtnNet1.Text = "JrBtnNet1"
        Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centrado
        Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centrado
        Me.JrBtnNet1.Texto = "Ítems: 000"
        Me.JrBtnNet1.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet1.TextoFadeX = CType(0, Short)
        Me.JrBtnNet1.TextoFadeY = CType(0, Short)
        Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Horizontal
        Me.JrBtnNet1.TextoOrwide = CType(0, Short)
        Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Init_center
        Me.JrBtnNet1.Value = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = Global.PVentasNet.My.Resources.Resources.exit2
        Me.Button5.Location = New System.Drawing.Point(884, 413)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(88, 150)
        Me.Button5.TabIndex = 133
        Me.Button5.Text = "&Salir"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'JrBtnNet2
        '
        Me.JrBtnNet2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet2.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Estilo_XP1
        Me.JrBtnNet2.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.BordeEsquinaMixto = True
        Me.JrBtnNet2.BotonBisel = CType(1, Short)
        Me.JrBtnNet2.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Continuo
        Me.JrBtnNet2.BotonBordeBisel = CType(4, Short)
        Me.JrBtnNet2.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet2.BotonColor1 = System.Drawing.Color.Red
        Me.JrBtnNet2.BotonColor2 = System.Drawing.Color.Red
        Me.JrBtnNet2.BotonColor3 = System.Drawing.Color.Red
        Me.JrBtnNet2.BotonColorFondo = System.Drawing.Color.MediumPurple
        Me.JrBtnNet2.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Horizontal
        Me.JrBtnNet2.BotRedondeo = CType(0, Short)
        Me.JrBtnNet2.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.No
        Me.JrBtnNet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet2.Location = New System.Drawing.Point(282, 362)
        Me.JrBtnNet2.Name = "JrBtnNet2"
        Me.JrBtnNet2.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet2.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet2.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Medio
        Me.JrBtnNet2.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Medio
        Me.JrBtnNet2.ShapeAlto = CType(60, Short)
        Me.JrBtnNet2.ShapeAncho = CType(180, Short)
        Me.JrBtnNet2.ShapeBorde = CType(1, Short)
        Me.JrBtnNet2.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Continuo
        Me.JrBtnNet2.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.idxHatch_Checkerboard
        Me.JrBtnNet2.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.JrBtnNet2.Size = New System.Drawing.Size(245, 45)
        Me.JrBtnNet2.T3D = JRBtnNets.JRBtnNet.TextConstants.Arriba_Izquierda
        Me.JrBtnNet2.T3DBisel = CType(10, Short)
        Me.JrBtnNet2.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet2.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet2.T3DSombraColor1 = System.Drawing.Color.White
        Me.JrBtnNet2.T3DSombraColor2 = System.Drawing.Color.Black
        Me.JrBtnNet2.TabIndex = 134
        Me.JrBtnNet2.Text = "JrBtnNet2"
        Me.JrBtnNet2.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centrado
        Me.JrBtnNet2.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centrado
        Me.JrBtnNet2.Texto = "Unidades: 000"
        Me.JrBtnNet2.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet2.TextoFadeX = CType(0, Short)
        Me.JrBtnNet2.TextoFadeY = CType(0, Short)
        Me.JrBtnNet2.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Horizontal
        Me.JrBtnNet2.TextoOrwide = CType(0, Short)
        Me.JrBtnNet2.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Init_center
        Me.JrBtnNet2.Value = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.Proveedor)
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(298, 419)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(202, 49)
        Me.GroupBox5.TabIndex = 138
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Filtrar por Proveedor"
        '
        'Proveedor
        '
        Me.Proveedor.Location = New System.Drawing.Point(53, 19)
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.Size = New System.Drawing.Size(79, 22)
        Me.Proveedor.TabIndex = 3
        Me.Proveedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Location = New System.Drawing.Point(143, 17)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(29, 25)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "?"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Vendedores)
        Me.GroupBox4.Controls.Add(Me.Button6)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(298, 471)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(202, 49)
        Me.GroupBox4.TabIndex = 137
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filtrar por Vendedor"
        '
        'Vendedores
        '
        Me.Vendedores.Location = New System.Drawing.Point(55, 19)
        Me.Vendedores.Name = "Vendedores"
        Me.Vendedores.Size = New System.Drawing.Size(44, 22)
        Me.Vendedores.TabIndex = 3
        Me.Vendedores.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Location = New System.Drawing.Point(109, 17)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(29, 25)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "?"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Cajas)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(506, 419)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 49)
        Me.GroupBox3.TabIndex = 136
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filtrar por Nro de Caja"
        '
        'Cajas
        '
        Me.Cajas.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cajas.FormattingEnabled = True
        Me.Cajas.Location = New System.Drawing.Point(57, 20)
        Me.Cajas.Name = "Cajas"
        Me.Cajas.Size = New System.Drawing.Size(86, 24)
        Me.Cajas.TabIndex = 8
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Hora2)
        Me.GroupBox1.Controls.Add(Me.Hora1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Fecha2)
        Me.GroupBox1.Controls.Add(Me.Fecha1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(13, 417)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(279, 101)
        Me.GroupBox1.TabIndex = 135
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtrar por Fecha y Hora"
        '
        'Hora2
        '
        Me.Hora2.CustomFormat = "HH:mm:ss"
        Me.Hora2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hora2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Hora2.Location = New System.Drawing.Point(167, 68)
        Me.Hora2.Name = "Hora2"
        Me.Hora2.ShowUpDown = True
        Me.Hora2.Size = New System.Drawing.Size(98, 22)
        Me.Hora2.TabIndex = 124
        '
        'Hora1
        '
        Me.Hora1.CustomFormat = "HH:mm:ss"
        Me.Hora1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hora1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Hora1.Location = New System.Drawing.Point(63, 68)
        Me.Hora1.Name = "Hora1"
        Me.Hora1.ShowUpDown = True
        Me.Hora1.Size = New System.Drawing.Size(98, 22)
        Me.Hora1.TabIndex = 123
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 16)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Hora:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 16)
        Me.Label5.TabIndex = 121
        Me.Label5.Text = "Fecha:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(185, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 16)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Hasta:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(87, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 16)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "Desde:"
        '
        'Fecha2
        '
        Me.Fecha2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha2.Location = New System.Drawing.Point(167, 37)
        Me.Fecha2.Name = "Fecha2"
        Me.Fecha2.Size = New System.Drawing.Size(98, 22)
        Me.Fecha2.TabIndex = 116
        '
        'Fecha1
        '
        Me.Fecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha1.Location = New System.Drawing.Point(63, 37)
        Me.Fecha1.Name = "Fecha1"
        Me.Fecha1.Size = New System.Drawing.Size(98, 22)
        Me.Fecha1.TabIndex = 115
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.Coral
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = Global.PVentasNet.My.Resources.Resources.filter24
        Me.Button1.Location = New System.Drawing.Point(712, 413)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(166, 51)
        Me.Button1.TabIndex = 139
        Me.Button1.Text = "Filtrar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = Global.PVentasNet.My.Resources.Resources.filter24g
        Me.Button2.Location = New System.Drawing.Point(712, 467)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(166, 46)
        Me.Button2.TabIndex = 140
        Me.Button2.Text = "Filtrar Por Selección"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = Global.PVentasNet.My.Resources.Resources.cancelfilter23w
        Me.Button4.Location = New System.Drawing.Point(712, 517)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(166, 46)
        Me.Button4.TabIndex = 141
        Me.Button4.Text = "Cancelar Filtros"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Compra)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(506, 471)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 49)
        Me.GroupBox2.TabIndex = 142
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtrar por Nro de Compra"
        '
        'Compra
        '
        Me.Compra.Location = New System.Drawing.Point(35, 20)
        Me.Compra.Name = "Compra"
        Me.Compra.Size = New System.Drawing.Size(129, 22)
        Me.Compra.TabIndex = 3
        Me.Compra.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Producto)
        Me.GroupBox6.Controls.Add(Me.Button3)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(506, 523)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(200, 49)
        Me.GroupBox6.TabIndex = 151
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Filtrar por Producto"
        '
        'Producto
        '
        Me.Producto.Location = New System.Drawing.Point(6, 21)
        Me.Producto.Name = "Producto"
        Me.Producto.Size = New System.Drawing.Size(145, 22)
        Me.Producto.TabIndex = 3
        Me.Producto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Location = New System.Drawing.Point(160, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(29, 25)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "?"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.Seccion)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(300, 523)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(200, 49)
        Me.GroupBox7.TabIndex = 175
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Filtrar por Sección"
        '
        'Seccion
        '
        Me.Seccion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Seccion.FormattingEnabled = True
        Me.Seccion.Location = New System.Drawing.Point(15, 19)
        Me.Seccion.Name = "Seccion"
        Me.Seccion.Size = New System.Drawing.Size(173, 24)
        Me.Seccion.TabIndex = 1
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Estilo_XP3
        Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Continuo
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet13.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.HorizFade
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.No
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet13.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Medio
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Medio
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Continuo
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.idxHatch_Checkerboard
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.JrBtnNet13.Size = New System.Drawing.Size(984, 36)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.Arriba_Izquierda
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 176
        Me.JrBtnNet13.Text = "JrBtnNet10"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centrado
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centrado
        Me.JrBtnNet13.Texto = "Visor Detalles Compras"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Horizontal
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.NoSunken
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Estilo_XP3
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Continuo
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.HorizFade
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.No
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 590)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Medio
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Medio
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Continuo
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.idxHatch_Checkerboard
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.JrBtnNet14.Size = New System.Drawing.Size(984, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.Arriba_Izquierda
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 177
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centrado
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centrado
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Horizontal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Init_center
        Me.JrBtnNet14.Value = False
        '
        'ExportarAExcel
        '
        Me.ExportarAExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExportarAExcel.BackColor = System.Drawing.SystemColors.Control
        Me.ExportarAExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportarAExcel.Image = Global.PVentasNet.My.Resources.Resources.excel
        Me.ExportarAExcel.Location = New System.Drawing.Point(21, 518)
        Me.ExportarAExcel.Name = "ExportarAExcel"
        Me.ExportarAExcel.Size = New System.Drawing.Size(262, 54)
        Me.ExportarAExcel.TabIndex = 207
        Me.ExportarAExcel.Text = "Exportar a Excel"
        Me.ExportarAExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExportarAExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExportarAExcel.UseVisualStyleBackColor = False
        '
        'VisorDetallesCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 631)
        Me.Controls.Add(Me.ExportarAExcel)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.JrBtnNet2)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.JrBtnNet1)
        Me.Controls.Add(Me.JRBtnNet6)
        Me.Controls.Add(Me.grdDataGrid)
        Me.Name = "VisorDetallesCompras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalles de Compras"
        CType(Me.grdDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents JRBtnNet6 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet2 As JRBtnNets.JRBtnNet
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Proveedor As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Vendedores As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Hora2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Hora1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Fecha2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Fecha1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Compra As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Producto As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Seccion As System.Windows.Forms.ComboBox
    Friend WithEvents Cajas As System.Windows.Forms.ComboBox
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents ExportarAExcel As System.Windows.Forms.Button
End Class
