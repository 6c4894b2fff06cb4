Partial Class ActualizarStock
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActualizarStock))
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Rubro = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Marca = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Proveedor = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Envase = New System.Windows.Forms.ComboBox()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Descripcion = New System.Windows.Forms.ComboBox()
        Me.SumaResta = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Valor = New System.Windows.Forms.TextBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.stockmin = New System.Windows.Forms.CheckBox()
        Me.stock = New System.Windows.Forms.CheckBox()
        Me.JrBtnNet17 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet15 = New JRBtnNets.JRBtnNet()
        Me.ImprimirArticulos = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Operador = New System.Windows.Forms.ComboBox()
        Me.ValorStock = New System.Windows.Forms.TextBox()
        Me.StockMinCheck = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Seccion = New System.Windows.Forms.ComboBox()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.StockPrecio = New JRBtnNets.JRBtnNet()
        Me.JRBtnNet1 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ExportarAExcel = New System.Windows.Forms.Button()
        Me.StockCosto = New JRBtnNets.JRBtnNet()
        Me.ImprimirFormulario = New System.Drawing.Printing.PrintDocument()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(205, 67)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(174, 17)
        Me.CheckBox2.TabIndex = 129
        Me.CheckBox2.Text = "Búsqueda Por Código (F2)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(53, 67)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(148, 17)
        Me.CheckBox1.TabIndex = 128
        Me.CheckBox1.Text = "Búsqueda Global (F1)"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(114, 37)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(299, 20)
        Me.Text1.TabIndex = 126
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(22, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(85, 16)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Búsqueda:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Rubro)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(221, 427)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox2.TabIndex = 130
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtrar por Rubro"
        '
        'Rubro
        '
        Me.Rubro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Rubro.FormattingEnabled = True
        Me.Rubro.Location = New System.Drawing.Point(15, 19)
        Me.Rubro.Name = "Rubro"
        Me.Rubro.Size = New System.Drawing.Size(191, 24)
        Me.Rubro.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Marca)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 473)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox1.TabIndex = 131
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtrar por Marca"
        '
        'Marca
        '
        Me.Marca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Marca.FormattingEnabled = True
        Me.Marca.Location = New System.Drawing.Point(15, 19)
        Me.Marca.Name = "Marca"
        Me.Marca.Size = New System.Drawing.Size(191, 24)
        Me.Marca.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.Proveedor)
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(223, 480)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(208, 49)
        Me.GroupBox5.TabIndex = 134
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Filtrar por Proveedor"
        '
        'Proveedor
        '
        Me.Proveedor.Location = New System.Drawing.Point(14, 20)
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.Size = New System.Drawing.Size(79, 22)
        Me.Proveedor.TabIndex = 3
        Me.Proveedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(99, 18)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(29, 25)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "?"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Envase)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 566)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox3.TabIndex = 135
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filtrar por Envase"
        '
        'Envase
        '
        Me.Envase.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Envase.FormattingEnabled = True
        Me.Envase.Location = New System.Drawing.Point(15, 19)
        Me.Envase.Name = "Envase"
        Me.Envase.Size = New System.Drawing.Size(191, 24)
        Me.Envase.TabIndex = 1
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.AllowUserToDeleteRows = False
        Me.DataGrid1.AllowUserToOrderColumns = True
        Me.DataGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.DataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid1.Location = New System.Drawing.Point(7, 90)
        Me.DataGrid1.MultiSelect = False
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid1.Size = New System.Drawing.Size(970, 331)
        Me.DataGrid1.TabIndex = 138
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Descripcion)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(7, 520)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox4.TabIndex = 139
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filtrar por Descripción"
        '
        'Descripcion
        '
        Me.Descripcion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Descripcion.FormattingEnabled = True
        Me.Descripcion.Location = New System.Drawing.Point(15, 15)
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Size = New System.Drawing.Size(191, 24)
        Me.Descripcion.TabIndex = 1
        '
        'SumaResta
        '
        Me.SumaResta.Location = New System.Drawing.Point(234, 40)
        Me.SumaResta.Name = "SumaResta"
        Me.SumaResta.Size = New System.Drawing.Size(79, 22)
        Me.SumaResta.TabIndex = 140
        Me.SumaResta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Valor)
        Me.GroupBox6.Controls.Add(Me.SumaResta)
        Me.GroupBox6.Controls.Add(Me.RadioButton2)
        Me.GroupBox6.Controls.Add(Me.RadioButton1)
        Me.GroupBox6.Controls.Add(Me.stockmin)
        Me.GroupBox6.Controls.Add(Me.stock)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(437, 541)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(384, 95)
        Me.GroupBox6.TabIndex = 146
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Actualizar Stock"
        '
        'Valor
        '
        Me.Valor.Location = New System.Drawing.Point(234, 67)
        Me.Valor.Name = "Valor"
        Me.Valor.Size = New System.Drawing.Size(79, 22)
        Me.Valor.TabIndex = 146
        Me.Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(5, 69)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(216, 20)
        Me.RadioButton2.TabIndex = 149
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Reemplazar por Valor Fijo :"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(5, 40)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(212, 20)
        Me.RadioButton1.TabIndex = 144
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Sumar o Restar Valor Fijo :"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'stockmin
        '
        Me.stockmin.AutoSize = True
        Me.stockmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockmin.Location = New System.Drawing.Point(98, 19)
        Me.stockmin.Name = "stockmin"
        Me.stockmin.Size = New System.Drawing.Size(89, 17)
        Me.stockmin.TabIndex = 151
        Me.stockmin.Text = "Stock Mín."
        Me.stockmin.UseVisualStyleBackColor = True
        '
        'stock
        '
        Me.stock.AutoSize = True
        Me.stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stock.Location = New System.Drawing.Point(22, 19)
        Me.stock.Name = "stock"
        Me.stock.Size = New System.Drawing.Size(59, 17)
        Me.stock.TabIndex = 150
        Me.stock.Text = "Stock"
        Me.stock.UseVisualStyleBackColor = True
        '
        'JrBtnNet17
        '
        Me.JrBtnNet17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet17.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JrBtnNet17.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet17.BordeEsquinaMixto = True
        Me.JrBtnNet17.BotonBisel = CType(1, Short)
        Me.JrBtnNet17.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.NoBorder
        Me.JrBtnNet17.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet17.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet17.BotonColor1 = System.Drawing.Color.White
        Me.JrBtnNet17.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JrBtnNet17.BotonColor3 = System.Drawing.Color.Silver
        Me.JrBtnNet17.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet17.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradVertSimétrico
        Me.JrBtnNet17.BotRedondeo = CType(0, Short)
        Me.JrBtnNet17.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoDrawFocus
        Me.JrBtnNet17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JrBtnNet17.Location = New System.Drawing.Point(587, 38)
        Me.JrBtnNet17.Name = "JrBtnNet17"
        Me.JrBtnNet17.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet17.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet17.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.JrBtnNet17.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.JrBtnNet17.ShapeAlto = CType(60, Short)
        Me.JrBtnNet17.ShapeAncho = CType(180, Short)
        Me.JrBtnNet17.ShapeBorde = CType(1, Short)
        Me.JrBtnNet17.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.JrBtnNet17.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.JrBtnNet17.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.JrBtnNet17.Size = New System.Drawing.Size(323, 43)
        Me.JrBtnNet17.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DBold
        Me.JrBtnNet17.T3DBisel = CType(20, Short)
        Me.JrBtnNet17.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet17.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet17.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet17.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.TabIndex = 125
        Me.JrBtnNet17.Text = "JrBtnNet13"
        Me.JrBtnNet17.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXL
        Me.JrBtnNet17.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.JrBtnNet17.Texto = "Registro: 0 de 0"
        Me.JrBtnNet17.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet17.TextoFadeX = CType(0, Short)
        Me.JrBtnNet17.TextoFadeY = CType(0, Short)
        Me.JrBtnNet17.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JrBtnNet17.TextoOrwide = CType(0, Short)
        Me.JrBtnNet17.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonDown
        Me.JrBtnNet17.Value = False
        '
        'JrBtnNet15
        '
        Me.JrBtnNet15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet15.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.WebStyle
        Me.JrBtnNet15.BordeEsquinaMixto = True
        Me.JrBtnNet15.BotonBisel = CType(3, Short)
        Me.JrBtnNet15.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BordeDoble
        Me.JrBtnNet15.BotonBordeBisel = CType(3, Short)
        Me.JrBtnNet15.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet15.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet15.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet15.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradVertical
        Me.JrBtnNet15.BotRedondeo = CType(10, Short)
        Me.JrBtnNet15.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawFocusNormal
        Me.JrBtnNet15.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.Función = JRBtnNets.JRBtnNet.FuncConstants.LevantaVentana
        Me.JrBtnNet15.Location = New System.Drawing.Point(928, 37)
        Me.JrBtnNet15.Name = "JrBtnNet15"
        Me.JrBtnNet15.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet15.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.JrBtnNet15.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.JrBtnNet15.ShapeAlto = CType(60, Short)
        Me.JrBtnNet15.ShapeAncho = CType(180, Short)
        Me.JrBtnNet15.ShapeBorde = CType(1, Short)
        Me.JrBtnNet15.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.JrBtnNet15.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.JrBtnNet15.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.JrBtnNet15.Size = New System.Drawing.Size(48, 46)
        Me.JrBtnNet15.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DResaltado
        Me.JrBtnNet15.T3DBisel = CType(10, Short)
        Me.JrBtnNet15.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet15.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet15.T3DSombraColor1 = System.Drawing.Color.Red
        Me.JrBtnNet15.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.TabIndex = 150
        Me.JrBtnNet15.Text = "JrBtnNet15"
        Me.JrBtnNet15.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXC
        Me.JrBtnNet15.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.JrBtnNet15.Texto = "?"
        Me.JrBtnNet15.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.TextoFadeX = CType(-1, Short)
        Me.JrBtnNet15.TextoFadeY = CType(-4, Short)
        Me.JrBtnNet15.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Orientado270
        Me.JrBtnNet15.TextoOrwide = CType(0, Short)
        Me.JrBtnNet15.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonUp
        Me.JrBtnNet15.Value = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.ShowHelp = True
        Me.PrintDialog1.UseEXDialog = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.Operador)
        Me.GroupBox7.Controls.Add(Me.ValorStock)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(223, 532)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(208, 44)
        Me.GroupBox7.TabIndex = 153
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Filtrar por Stock"
        '
        'Operador
        '
        Me.Operador.FormattingEnabled = True
        Me.Operador.Items.AddRange(New Object() {"<", "<=", "=", ">", ">=", "<>"})
        Me.Operador.Location = New System.Drawing.Point(99, 18)
        Me.Operador.Name = "Operador"
        Me.Operador.Size = New System.Drawing.Size(46, 24)
        Me.Operador.TabIndex = 4
        '
        'ValorStock
        '
        Me.ValorStock.Location = New System.Drawing.Point(151, 18)
        Me.ValorStock.Name = "ValorStock"
        Me.ValorStock.Size = New System.Drawing.Size(51, 22)
        Me.ValorStock.TabIndex = 3
        Me.ValorStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StockMinCheck
        '
        Me.StockMinCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StockMinCheck.AutoSize = True
        Me.StockMinCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockMinCheck.Location = New System.Drawing.Point(20, 618)
        Me.StockMinCheck.Name = "StockMinCheck"
        Me.StockMinCheck.Size = New System.Drawing.Size(190, 20)
        Me.StockMinCheck.TabIndex = 154
        Me.StockMinCheck.Text = "Filtrar por Stock Mínimo"
        Me.StockMinCheck.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.Seccion)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(7, 427)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(213, 49)
        Me.GroupBox10.TabIndex = 179
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Filtrar por Sección"
        '
        'Seccion
        '
        Me.Seccion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Seccion.FormattingEnabled = True
        Me.Seccion.Location = New System.Drawing.Point(15, 19)
        Me.Seccion.Name = "Seccion"
        Me.Seccion.Size = New System.Drawing.Size(191, 24)
        Me.Seccion.TabIndex = 1
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'StockPrecio
        '
        Me.StockPrecio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StockPrecio.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.StockPrecio.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StockPrecio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.StockPrecio.BordeEsquinaMixto = True
        Me.StockPrecio.BotonBisel = CType(1, Short)
        Me.StockPrecio.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.NoBorder
        Me.StockPrecio.BotonBordeBisel = CType(1, Short)
        Me.StockPrecio.BotonBordeMeseta = CType(0, Short)
        Me.StockPrecio.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StockPrecio.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StockPrecio.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StockPrecio.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StockPrecio.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradVertSimétrico
        Me.StockPrecio.BotRedondeo = CType(0, Short)
        Me.StockPrecio.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoDrawFocus
        Me.StockPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockPrecio.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.StockPrecio.Location = New System.Drawing.Point(439, 489)
        Me.StockPrecio.Name = "StockPrecio"
        Me.StockPrecio.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StockPrecio.SelectGrupo = CType(0, Byte)
        Me.StockPrecio.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.StockPrecio.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.StockPrecio.ShapeAlto = CType(60, Short)
        Me.StockPrecio.ShapeAncho = CType(180, Short)
        Me.StockPrecio.ShapeBorde = CType(1, Short)
        Me.StockPrecio.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StockPrecio.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.StockPrecio.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StockPrecio.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.StockPrecio.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.StockPrecio.Size = New System.Drawing.Size(382, 22)
        Me.StockPrecio.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DBold
        Me.StockPrecio.T3DBisel = CType(20, Short)
        Me.StockPrecio.T3DColorBisel = System.Drawing.Color.White
        Me.StockPrecio.T3DProfSombra = CType(7, Short)
        Me.StockPrecio.T3DSombraColor1 = System.Drawing.Color.Transparent
        Me.StockPrecio.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.StockPrecio.TabIndex = 185
        Me.StockPrecio.Text = "JrBtnNet13"
        Me.StockPrecio.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXL
        Me.StockPrecio.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.StockPrecio.Texto = "Val. Stock : $"
        Me.StockPrecio.TextoColor = System.Drawing.Color.Red
        Me.StockPrecio.TextoFadeX = CType(0, Short)
        Me.StockPrecio.TextoFadeY = CType(0, Short)
        Me.StockPrecio.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockPrecio.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.StockPrecio.TextoOrwide = CType(0, Short)
        Me.StockPrecio.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonDown
        Me.StockPrecio.Value = False
        '
        'JRBtnNet1
        '
        Me.JRBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JRBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.BordeEsquinaMixto = True
        Me.JRBtnNet1.BotonBisel = CType(1, Short)
        Me.JRBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.NoBorder
        Me.JRBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JRBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet1.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet1.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradHorizontal
        Me.JRBtnNet1.BotRedondeo = CType(0, Short)
        Me.JRBtnNet1.Dock = System.Windows.Forms.DockStyle.Top
        Me.JRBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawFocusNormal
        Me.JRBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JRBtnNet1.Location = New System.Drawing.Point(0, 0)
        Me.JRBtnNet1.Name = "JRBtnNet1"
        Me.JRBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.JRBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.JRBtnNet1.ShapeAlto = CType(60, Short)
        Me.JRBtnNet1.ShapeAncho = CType(180, Short)
        Me.JRBtnNet1.ShapeBorde = CType(1, Short)
        Me.JRBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.JRBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.JRBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.JRBtnNet1.Size = New System.Drawing.Size(984, 36)
        Me.JRBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DResaltado
        Me.JRBtnNet1.T3DBisel = CType(10, Short)
        Me.JRBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet1.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.TabIndex = 186
        Me.JRBtnNet1.Text = "JRBtnNet1"
        Me.JRBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXC
        Me.JRBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.JRBtnNet1.Texto = "Actualizar Stock"
        Me.JRBtnNet1.TextoColor = System.Drawing.Color.White
        Me.JRBtnNet1.TextoFadeX = CType(0, Short)
        Me.JRBtnNet1.TextoFadeY = CType(0, Short)
        Me.JRBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JRBtnNet1.TextoOrwide = CType(0, Short)
        Me.JRBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonDown
        Me.JRBtnNet1.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.NoBorder
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradHorizontal
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawFocusNormal
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 640)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.JrBtnNet14.Size = New System.Drawing.Size(984, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DResaltado
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 187
        Me.JrBtnNet14.Text = "JrBtnNet16"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXC
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonDown
        Me.JrBtnNet14.Value = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.floppy
        Me.Button3.Location = New System.Drawing.Point(903, 426)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 72)
        Me.Button3.TabIndex = 145
        Me.Button3.Text = "Guardar Cambios"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.aceptar2
        Me.Button2.Location = New System.Drawing.Point(826, 426)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 72)
        Me.Button2.TabIndex = 144
        Me.Button2.Text = "Aplicar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = My.Resources.Resources.preview2
        Me.Button8.Location = New System.Drawing.Point(825, 499)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(153, 45)
        Me.Button8.TabIndex = 183
        Me.Button8.Text = "Vista Previa"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = My.Resources.Resources.print24
        Me.Button6.Location = New System.Drawing.Point(825, 545)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(152, 42)
        Me.Button6.TabIndex = 152
        Me.Button6.Text = "Imprimir"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.exit2
        Me.Button5.Location = New System.Drawing.Point(824, 588)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(153, 49)
        Me.Button5.TabIndex = 147
        Me.Button5.Text = "Salir"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources.cancelfilter23w
        Me.Button4.Location = New System.Drawing.Point(302, 578)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(123, 60)
        Me.Button4.TabIndex = 137
        Me.Button4.Text = "Cancelar Filtros"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.Coral
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = My.Resources.Resources.filter24
        Me.Button1.Location = New System.Drawing.Point(223, 578)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 60)
        Me.Button1.TabIndex = 136
        Me.Button1.Text = "Filtrar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ExportarAExcel
        '
        Me.ExportarAExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExportarAExcel.BackColor = System.Drawing.SystemColors.Control
        Me.ExportarAExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportarAExcel.Image = My.Resources.Resources.excel
        Me.ExportarAExcel.Location = New System.Drawing.Point(433, 428)
        Me.ExportarAExcel.Name = "ExportarAExcel"
        Me.ExportarAExcel.Size = New System.Drawing.Size(121, 55)
        Me.ExportarAExcel.TabIndex = 204
        Me.ExportarAExcel.Text = "Exportar a Excel"
        Me.ExportarAExcel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportarAExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExportarAExcel.UseVisualStyleBackColor = False
        '
        'StockCosto
        '
        Me.StockCosto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StockCosto.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.StockCosto.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StockCosto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.StockCosto.BordeEsquinaMixto = True
        Me.StockCosto.BotonBisel = CType(1, Short)
        Me.StockCosto.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.NoBorder
        Me.StockCosto.BotonBordeBisel = CType(1, Short)
        Me.StockCosto.BotonBordeMeseta = CType(0, Short)
        Me.StockCosto.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StockCosto.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StockCosto.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StockCosto.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.StockCosto.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradVertSimétrico
        Me.StockCosto.BotRedondeo = CType(0, Short)
        Me.StockCosto.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoDrawFocus
        Me.StockCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockCosto.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.StockCosto.Location = New System.Drawing.Point(439, 513)
        Me.StockCosto.Name = "StockCosto"
        Me.StockCosto.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StockCosto.SelectGrupo = CType(0, Byte)
        Me.StockCosto.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.StockCosto.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.StockCosto.ShapeAlto = CType(60, Short)
        Me.StockCosto.ShapeAncho = CType(180, Short)
        Me.StockCosto.ShapeBorde = CType(1, Short)
        Me.StockCosto.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StockCosto.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.StockCosto.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StockCosto.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.StockCosto.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.StockCosto.Size = New System.Drawing.Size(382, 22)
        Me.StockCosto.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DBold
        Me.StockCosto.T3DBisel = CType(20, Short)
        Me.StockCosto.T3DColorBisel = System.Drawing.Color.White
        Me.StockCosto.T3DProfSombra = CType(7, Short)
        Me.StockCosto.T3DSombraColor1 = System.Drawing.Color.Transparent
        Me.StockCosto.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.StockCosto.TabIndex = 205
        Me.StockCosto.Text = "JrBtnNet13"
        Me.StockCosto.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXL
        Me.StockCosto.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.StockCosto.Texto = "Costo Stock : $"
        Me.StockCosto.TextoColor = System.Drawing.Color.Red
        Me.StockCosto.TextoFadeX = CType(0, Short)
        Me.StockCosto.TextoFadeY = CType(0, Short)
        Me.StockCosto.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockCosto.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.StockCosto.TextoOrwide = CType(0, Short)
        Me.StockCosto.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonDown
        Me.StockCosto.Value = False
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Image = My.Resources.Resources.print24
        Me.Button9.Location = New System.Drawing.Point(558, 427)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(136, 55)
        Me.Button9.TabIndex = 206
        Me.Button9.Text = "Imprimir Formulario de Recuento"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Image = My.Resources.Resources.preview2
        Me.Button10.Location = New System.Drawing.Point(699, 428)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(121, 55)
        Me.Button10.TabIndex = 207
        Me.Button10.Text = "Vista Previa Formulario"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button10.UseVisualStyleBackColor = False
        '
        'ActualizarStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 681)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.StockCosto)
        Me.Controls.Add(Me.ExportarAExcel)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JRBtnNet1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.StockPrecio)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.StockMinCheck)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.JrBtnNet15)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.JrBtnNet17)
        Me.KeyPreview = True
        Me.Name = "ActualizarStock"
        Me.Text = "Actualizar Stock"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
