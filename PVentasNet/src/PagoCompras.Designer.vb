Partial Class PagoCompras
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.JRBtnNet7 = New JRBtnNets.JRBtnNet()
        Me.JRBtnNet8 = New JRBtnNets.JRBtnNet()
        Me.JRBtnNet9 = New JRBtnNets.JRBtnNet()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.JrBtnNet1 = New JRBtnNets.JRBtnNet()
        Me.Titulo = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet5 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet4 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet3 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet12 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet2 = New JRBtnNets.JRBtnNet()
        Me.JRBtnNet6 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.ImprimirTicket = New System.Drawing.Printing.PrintDocument()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.JrBtnNet11 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet15 = New JRBtnNets.JRBtnNet()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.JrBtnNet16 = New JRBtnNets.JRBtnNet()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Nota = New System.Windows.Forms.RichTextBox()
        Me.MediaHoja = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TamañoFuente = New System.Windows.Forms.NumericUpDown()
        Me.ComboDoc = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NroCopias = New System.Windows.Forms.NumericUpDown()
        Me.Comprobante = New System.Windows.Forms.CheckBox()
        Me.ImprimirFacturaABCX = New System.Drawing.Printing.PrintDocument()
        Me.Panel2.SuspendLayout()
        CType(Me.TamañoFuente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NroCopias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(398, 260)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(186, 29)
        Me.TextBox1.TabIndex = 92
        Me.ToolTip1.SetToolTip(Me.TextBox1, "Ingrese Monto y después de Enter")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(591, 262)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 24)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Saldo :"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(670, 262)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 24)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "0,00"
        Me.Label2.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Panel2.Controls.Add(Me.JRBtnNet7)
        Me.Panel2.Controls.Add(Me.JRBtnNet8)
        Me.Panel2.Controls.Add(Me.JRBtnNet9)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Panel2.Location = New System.Drawing.Point(0, 542)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel2.Size = New System.Drawing.Size(844, 53)
        Me.Panel2.TabIndex = 103
        Me.Panel2.TabStop = True
        '
        'JRBtnNet7
        '
        Me.JRBtnNet7.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbApp
        Me.JRBtnNet7.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet7.BordeEsquinaMixto = True
        Me.JRBtnNet7.BotonBisel = CType(1, Short)
        Me.JRBtnNet7.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbMultiColor
        Me.JRBtnNet7.BotonBordeBisel = CType(1, Short)
        Me.JRBtnNet7.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet7.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet7.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet7.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet7.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet7.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbUpLeft
        Me.JRBtnNet7.BotRedondeo = CType(3, Short)
        Me.JRBtnNet7.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbAll
        Me.JRBtnNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet7.Función = JRBtnNets.JRBtnNet.FuncConstants.nbTask
        Me.JRBtnNet7.Location = New System.Drawing.Point(556, 7)
        Me.JRBtnNet7.Name = "JRBtnNet7"
        Me.JRBtnNet7.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet7.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet7.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JRBtnNet7.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JRBtnNet7.ShapeAlto = CType(60, Short)
        Me.JRBtnNet7.ShapeAncho = CType(180, Short)
        Me.JRBtnNet7.ShapeBorde = CType(1, Short)
        Me.JRBtnNet7.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet7.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JRBtnNet7.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet7.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JRBtnNet7.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JRBtnNet7.Size = New System.Drawing.Size(231, 40)
        Me.JRBtnNet7.T3D = JRBtnNets.JRBtnNet.TextConstants.nbHundido
        Me.JRBtnNet7.T3DBisel = CType(10, Short)
        Me.JRBtnNet7.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet7.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet7.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet7.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet7.TabIndex = 89
        Me.JRBtnNet7.Text = "JRBtnNet7"
        Me.JRBtnNet7.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JRBtnNet7.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JRBtnNet7.Texto = "(F12) Cancelar Pago"
        Me.JRBtnNet7.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet7.TextoFadeX = CType(0, Short)
        Me.JRBtnNet7.TextoFadeY = CType(0, Short)
        Me.JRBtnNet7.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet7.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JRBtnNet7.TextoOrwide = CType(0, Short)
        Me.JRBtnNet7.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbMeta3D
        Me.JRBtnNet7.Value = False
        '
        'JRBtnNet8
        '
        Me.JRBtnNet8.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbApp
        Me.JRBtnNet8.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet8.BordeEsquinaMixto = True
        Me.JRBtnNet8.BotonBisel = CType(1, Short)
        Me.JRBtnNet8.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbMultiColor
        Me.JRBtnNet8.BotonBordeBisel = CType(1, Short)
        Me.JRBtnNet8.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet8.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet8.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet8.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet8.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet8.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbUpLeft
        Me.JRBtnNet8.BotRedondeo = CType(3, Short)
        Me.JRBtnNet8.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbAll
        Me.JRBtnNet8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet8.Función = JRBtnNets.JRBtnNet.FuncConstants.nbTask
        Me.JRBtnNet8.Location = New System.Drawing.Point(306, 7)
        Me.JRBtnNet8.Name = "JRBtnNet8"
        Me.JRBtnNet8.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet8.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet8.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JRBtnNet8.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JRBtnNet8.ShapeAlto = CType(60, Short)
        Me.JRBtnNet8.ShapeAncho = CType(180, Short)
        Me.JRBtnNet8.ShapeBorde = CType(1, Short)
        Me.JRBtnNet8.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet8.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JRBtnNet8.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet8.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JRBtnNet8.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JRBtnNet8.Size = New System.Drawing.Size(231, 40)
        Me.JRBtnNet8.T3D = JRBtnNets.JRBtnNet.TextConstants.nbHundido
        Me.JRBtnNet8.T3DBisel = CType(10, Short)
        Me.JRBtnNet8.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet8.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet8.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet8.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet8.TabIndex = 88
        Me.JRBtnNet8.Text = "JRBtnNet8"
        Me.JRBtnNet8.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JRBtnNet8.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JRBtnNet8.Texto = "(F5,Esc) Borrar Pagos"
        Me.JRBtnNet8.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet8.TextoFadeX = CType(0, Short)
        Me.JRBtnNet8.TextoFadeY = CType(0, Short)
        Me.JRBtnNet8.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet8.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JRBtnNet8.TextoOrwide = CType(0, Short)
        Me.JRBtnNet8.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbMeta3D
        Me.JRBtnNet8.Value = False
        '
        'JRBtnNet9
        '
        Me.JRBtnNet9.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbApp
        Me.JRBtnNet9.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet9.BordeEsquinaMixto = True
        Me.JRBtnNet9.BotonBisel = CType(1, Short)
        Me.JRBtnNet9.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbMultiColor
        Me.JRBtnNet9.BotonBordeBisel = CType(1, Short)
        Me.JRBtnNet9.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet9.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet9.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet9.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet9.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JRBtnNet9.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbUpLeft
        Me.JRBtnNet9.BotRedondeo = CType(3, Short)
        Me.JRBtnNet9.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbAll
        Me.JRBtnNet9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet9.Función = JRBtnNets.JRBtnNet.FuncConstants.nbTask
        Me.JRBtnNet9.Location = New System.Drawing.Point(56, 7)
        Me.JRBtnNet9.Name = "JRBtnNet9"
        Me.JRBtnNet9.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet9.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet9.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JRBtnNet9.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JRBtnNet9.ShapeAlto = CType(60, Short)
        Me.JRBtnNet9.ShapeAncho = CType(180, Short)
        Me.JRBtnNet9.ShapeBorde = CType(1, Short)
        Me.JRBtnNet9.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet9.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JRBtnNet9.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet9.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JRBtnNet9.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JRBtnNet9.Size = New System.Drawing.Size(231, 40)
        Me.JRBtnNet9.T3D = JRBtnNets.JRBtnNet.TextConstants.nbHundido
        Me.JRBtnNet9.T3DBisel = CType(10, Short)
        Me.JRBtnNet9.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet9.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet9.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet9.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet9.TabIndex = 87
        Me.JRBtnNet9.Text = "JRBtnNet9"
        Me.JRBtnNet9.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JRBtnNet9.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JRBtnNet9.Texto = "(F9)  Pagar"
        Me.JRBtnNet9.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet9.TextoFadeX = CType(0, Short)
        Me.JRBtnNet9.TextoFadeY = CType(0, Short)
        Me.JRBtnNet9.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet9.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JRBtnNet9.TextoOrwide = CType(0, Short)
        Me.ToolTip1.SetToolTip(Me.JRBtnNet9, "De Enter Cuando está Seleccionado, o Clic o F9")
        Me.JRBtnNet9.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbMeta3D
        Me.JRBtnNet9.Value = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(670, 304)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 24)
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "0,00"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(591, 304)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 24)
        Me.Label4.TabIndex = 105
        Me.Label4.Text = "Saldo :"
        Me.Label4.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(398, 302)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(186, 29)
        Me.TextBox2.TabIndex = 104
        Me.ToolTip1.SetToolTip(Me.TextBox2, "Ingrese Monto y después de Enter")
        Me.TextBox2.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(670, 345)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 24)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "0,00"
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(591, 345)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 24)
        Me.Label6.TabIndex = 109
        Me.Label6.Text = "Saldo :"
        Me.Label6.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(398, 343)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(186, 29)
        Me.TextBox3.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.TextBox3, "Ingrese Monto y después de Enter")
        Me.TextBox3.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(66, 400)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(76, 26)
        Me.TextBox4.TabIndex = 113
        Me.ToolTip1.SetToolTip(Me.TextBox4, "Ingrese Código de Proveedor o búsquelo con F8")
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(146, 400)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(249, 26)
        Me.TextBox5.TabIndex = 114
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(399, 400)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(173, 26)
        Me.TextBox6.TabIndex = 115
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(5, 396)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(57, 33)
        Me.Command2.TabIndex = 116
        Me.Command2.Text = "(F8)"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(155, 384)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(65, 13)
        Me.Label15.TabIndex = 117
        Me.Label15.Text = "Proveedor"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(409, 384)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "CUIT"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(578, 384)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 119
        Me.Label8.Text = "Deuda Anterior"
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(575, 400)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(104, 26)
        Me.TextBox7.TabIndex = 120
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(75, 384)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 121
        Me.Label9.Text = "Código"
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(682, 400)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(102, 26)
        Me.TextBox8.TabIndex = 125
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(685, 385)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 124
        Me.Label10.Text = "Deuda Total :"
        '
        'JrBtnNet1
        '
        Me.JrBtnNet1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbApp
        Me.JrBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BordeEsquinaMixto = True
        Me.JrBtnNet1.BotonBisel = CType(1, Short)
        Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbPlano
        Me.JrBtnNet1.BotonBordeBisel = CType(4, Short)
        Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet1.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbVertical
        Me.JrBtnNet1.BotRedondeo = CType(0, Short)
        Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbNone
        Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.nbDefault
        Me.JrBtnNet1.Location = New System.Drawing.Point(22, 437)
        Me.JrBtnNet1.Name = "JrBtnNet1"
        Me.JrBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet1.ShapeAlto = CType(60, Short)
        Me.JrBtnNet1.ShapeAncho = CType(180, Short)
        Me.JrBtnNet1.ShapeBorde = CType(1, Short)
        Me.JrBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet1.Size = New System.Drawing.Size(804, 44)
        Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JrBtnNet1.T3DBisel = CType(10, Short)
        Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet1.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.White
        Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.Color.Black
        Me.JrBtnNet1.TabIndex = 95
        Me.JrBtnNet1.Text = "JrBtnNet1"
        Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet1.Texto = "Su Vuelto $ 100000,00"
        Me.JrBtnNet1.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet1.TextoFadeX = CType(0, Short)
        Me.JrBtnNet1.TextoFadeY = CType(0, Short)
        Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet1.TextoOrwide = CType(0, Short)
        Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbAllNet
        Me.JrBtnNet1.Value = False
        '
        'Titulo
        '
        Me.Titulo.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbWin9x
        Me.Titulo.BackColor = System.Drawing.SystemColors.Control
        Me.Titulo.BordeEsquinaMixto = True
        Me.Titulo.BotonBisel = CType(1, Short)
        Me.Titulo.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbPlano
        Me.Titulo.BotonBordeBisel = CType(0, Short)
        Me.Titulo.BotonBordeMeseta = CType(0, Short)
        Me.Titulo.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Titulo.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.Titulo.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Titulo.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Titulo.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbUpLeft
        Me.Titulo.BotRedondeo = CType(0, Short)
        Me.Titulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.Titulo.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbNone
        Me.Titulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titulo.Función = JRBtnNets.JRBtnNet.FuncConstants.nbDefault
        Me.Titulo.Location = New System.Drawing.Point(0, 0)
        Me.Titulo.Name = "Titulo"
        Me.Titulo.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Titulo.SelectGrupo = CType(0, Byte)
        Me.Titulo.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.Titulo.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.Titulo.ShapeAlto = CType(60, Short)
        Me.Titulo.ShapeAncho = CType(180, Short)
        Me.Titulo.ShapeBorde = CType(1, Short)
        Me.Titulo.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Titulo.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.Titulo.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Titulo.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.Titulo.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.Titulo.Size = New System.Drawing.Size(844, 36)
        Me.Titulo.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.Titulo.T3DBisel = CType(10, Short)
        Me.Titulo.T3DColorBisel = System.Drawing.Color.White
        Me.Titulo.T3DProfSombra = CType(7, Short)
        Me.Titulo.T3DSombraColor1 = System.Drawing.Color.Black
        Me.Titulo.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Titulo.TabIndex = 122
        Me.Titulo.Text = "JrBtnNet10"
        Me.Titulo.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.Titulo.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.Titulo.Texto = "Pago Compra"
        Me.Titulo.TextoColor = System.Drawing.Color.White
        Me.Titulo.TextoFadeX = CType(0, Short)
        Me.Titulo.TextoFadeY = CType(0, Short)
        Me.Titulo.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titulo.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.Titulo.TextoOrwide = CType(0, Short)
        Me.Titulo.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbAllNet
        Me.Titulo.Value = False
        '
        'JrBtnNet5
        '
        Me.JrBtnNet5.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbWin9x
        Me.JrBtnNet5.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet5.BordeEsquinaMixto = True
        Me.JrBtnNet5.BotonBisel = CType(1, Short)
        Me.JrBtnNet5.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbPlano
        Me.JrBtnNet5.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet5.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet5.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet5.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet5.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet5.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbVerticaAndCenter
        Me.JrBtnNet5.BotRedondeo = CType(0, Short)
        Me.JrBtnNet5.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbNone
        Me.JrBtnNet5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet5.Función = JRBtnNets.JRBtnNet.FuncConstants.nbDefault
        Me.JrBtnNet5.Location = New System.Drawing.Point(342, 256)
        Me.JrBtnNet5.Name = "JrBtnNet5"
        Me.JrBtnNet5.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet5.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet5.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet5.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet5.ShapeAlto = CType(60, Short)
        Me.JrBtnNet5.ShapeAncho = CType(180, Short)
        Me.JrBtnNet5.ShapeBorde = CType(1, Short)
        Me.JrBtnNet5.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet5.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet5.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet5.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet5.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet5.Size = New System.Drawing.Size(51, 36)
        Me.JrBtnNet5.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JrBtnNet5.T3DBisel = CType(10, Short)
        Me.JrBtnNet5.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet5.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet5.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet5.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.TabIndex = 112
        Me.JrBtnNet5.Text = "JrBtnNet5"
        Me.JrBtnNet5.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet5.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet5.Texto = "(F2)"
        Me.JrBtnNet5.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet5.TextoFadeX = CType(0, Short)
        Me.JrBtnNet5.TextoFadeY = CType(0, Short)
        Me.JrBtnNet5.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet5.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet5.TextoOrwide = CType(0, Short)
        Me.JrBtnNet5.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbAllNet
        Me.JrBtnNet5.Value = False
        '
        'JrBtnNet4
        '
        Me.JrBtnNet4.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbApp
        Me.JrBtnNet4.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet4.BordeEsquinaMixto = True
        Me.JrBtnNet4.BotonBisel = CType(1, Short)
        Me.JrBtnNet4.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbNull
        Me.JrBtnNet4.BotonBordeBisel = CType(4, Short)
        Me.JrBtnNet4.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet4.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet4.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet4.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet4.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet4.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbUpLeft
        Me.JrBtnNet4.BotRedondeo = CType(3, Short)
        Me.JrBtnNet4.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbDot
        Me.JrBtnNet4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet4.Función = JRBtnNets.JRBtnNet.FuncConstants.nbTask
        Me.JrBtnNet4.Location = New System.Drawing.Point(67, 341)
        Me.JrBtnNet4.Name = "JrBtnNet4"
        Me.JrBtnNet4.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet4.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet4.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet4.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet4.ShapeAlto = CType(60, Short)
        Me.JrBtnNet4.ShapeAncho = CType(180, Short)
        Me.JrBtnNet4.ShapeBorde = CType(1, Short)
        Me.JrBtnNet4.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet4.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet4.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet4.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet4.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet4.Size = New System.Drawing.Size(273, 33)
        Me.JrBtnNet4.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JrBtnNet4.T3DBisel = CType(10, Short)
        Me.JrBtnNet4.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet4.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet4.T3DSombraColor1 = System.Drawing.Color.White
        Me.JrBtnNet4.T3DSombraColor2 = System.Drawing.Color.Black
        Me.JrBtnNet4.TabIndex = 111
        Me.JrBtnNet4.Text = "JrBtnNet4"
        Me.JrBtnNet4.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet4.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet4.Texto = ""
        Me.JrBtnNet4.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet4.TextoFadeX = CType(0, Short)
        Me.JrBtnNet4.TextoFadeY = CType(0, Short)
        Me.JrBtnNet4.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet4.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet4.TextoOrwide = CType(0, Short)
        Me.JrBtnNet4.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbMeta3D
        Me.JrBtnNet4.Value = False
        Me.JrBtnNet4.Visible = False
        '
        'JrBtnNet3
        '
        Me.JrBtnNet3.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbApp
        Me.JrBtnNet3.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.BordeEsquinaMixto = True
        Me.JrBtnNet3.BotonBisel = CType(1, Short)
        Me.JrBtnNet3.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbNull
        Me.JrBtnNet3.BotonBordeBisel = CType(4, Short)
        Me.JrBtnNet3.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet3.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet3.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet3.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet3.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbUpLeft
        Me.JrBtnNet3.BotRedondeo = CType(3, Short)
        Me.JrBtnNet3.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbDot
        Me.JrBtnNet3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.Función = JRBtnNets.JRBtnNet.FuncConstants.nbTask
        Me.JrBtnNet3.Location = New System.Drawing.Point(67, 300)
        Me.JrBtnNet3.Name = "JrBtnNet3"
        Me.JrBtnNet3.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet3.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet3.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet3.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet3.ShapeAlto = CType(60, Short)
        Me.JrBtnNet3.ShapeAncho = CType(180, Short)
        Me.JrBtnNet3.ShapeBorde = CType(1, Short)
        Me.JrBtnNet3.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet3.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet3.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet3.Size = New System.Drawing.Size(273, 33)
        Me.JrBtnNet3.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JrBtnNet3.T3DBisel = CType(10, Short)
        Me.JrBtnNet3.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet3.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet3.T3DSombraColor1 = System.Drawing.Color.White
        Me.JrBtnNet3.T3DSombraColor2 = System.Drawing.Color.Black
        Me.JrBtnNet3.TabIndex = 107
        Me.JrBtnNet3.Text = "JrBtnNet3"
        Me.JrBtnNet3.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet3.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet3.Texto = ""
        Me.JrBtnNet3.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet3.TextoFadeX = CType(0, Short)
        Me.JrBtnNet3.TextoFadeY = CType(0, Short)
        Me.JrBtnNet3.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet3.TextoOrwide = CType(0, Short)
        Me.JrBtnNet3.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbMeta3D
        Me.JrBtnNet3.Value = False
        Me.JrBtnNet3.Visible = False
        '
        'JrBtnNet12
        '
        Me.JrBtnNet12.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbWin9x
        Me.JrBtnNet12.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet12.BordeEsquinaMixto = True
        Me.JrBtnNet12.BotonBisel = CType(1, Short)
        Me.JrBtnNet12.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbPlano
        Me.JrBtnNet12.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet12.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet12.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet12.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet12.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet12.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbVerticaAndCenter
        Me.JrBtnNet12.BotRedondeo = CType(0, Short)
        Me.JrBtnNet12.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbNone
        Me.JrBtnNet12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.Función = JRBtnNets.JRBtnNet.FuncConstants.nbDefault
        Me.JrBtnNet12.Location = New System.Drawing.Point(1, 256)
        Me.JrBtnNet12.Name = "JrBtnNet12"
        Me.JrBtnNet12.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet12.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet12.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet12.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet12.ShapeAlto = CType(60, Short)
        Me.JrBtnNet12.ShapeAncho = CType(180, Short)
        Me.JrBtnNet12.ShapeBorde = CType(1, Short)
        Me.JrBtnNet12.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet12.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet12.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet12.Size = New System.Drawing.Size(51, 36)
        Me.JrBtnNet12.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JrBtnNet12.T3DBisel = CType(10, Short)
        Me.JrBtnNet12.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet12.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet12.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet12.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.TabIndex = 102
        Me.JrBtnNet12.Text = "JrBtnNet12"
        Me.JrBtnNet12.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet12.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet12.Texto = "(F1)"
        Me.JrBtnNet12.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet12.TextoFadeX = CType(0, Short)
        Me.JrBtnNet12.TextoFadeY = CType(0, Short)
        Me.JrBtnNet12.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet12.TextoOrwide = CType(0, Short)
        Me.JrBtnNet12.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbAllNet
        Me.JrBtnNet12.Value = False
        '
        'JrBtnNet2
        '
        Me.JrBtnNet2.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbApp
        Me.JrBtnNet2.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.BordeEsquinaMixto = True
        Me.JrBtnNet2.BotonBisel = CType(1, Short)
        Me.JrBtnNet2.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbNull
        Me.JrBtnNet2.BotonBordeBisel = CType(4, Short)
        Me.JrBtnNet2.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet2.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet2.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet2.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet2.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbUpLeft
        Me.JrBtnNet2.BotRedondeo = CType(3, Short)
        Me.JrBtnNet2.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbDot
        Me.JrBtnNet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.Función = JRBtnNets.JRBtnNet.FuncConstants.nbTask
        Me.JrBtnNet2.Location = New System.Drawing.Point(67, 258)
        Me.JrBtnNet2.Name = "JrBtnNet2"
        Me.JrBtnNet2.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet2.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet2.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet2.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet2.ShapeAlto = CType(60, Short)
        Me.JrBtnNet2.ShapeAncho = CType(180, Short)
        Me.JrBtnNet2.ShapeBorde = CType(1, Short)
        Me.JrBtnNet2.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet2.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet2.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet2.Size = New System.Drawing.Size(273, 33)
        Me.JrBtnNet2.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JrBtnNet2.T3DBisel = CType(10, Short)
        Me.JrBtnNet2.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet2.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet2.T3DSombraColor1 = System.Drawing.Color.White
        Me.JrBtnNet2.T3DSombraColor2 = System.Drawing.Color.Black
        Me.JrBtnNet2.TabIndex = 96
        Me.JrBtnNet2.Text = "JrBtnNet2"
        Me.JrBtnNet2.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet2.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet2.Texto = ""
        Me.JrBtnNet2.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet2.TextoFadeX = CType(0, Short)
        Me.JrBtnNet2.TextoFadeY = CType(0, Short)
        Me.JrBtnNet2.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet2.TextoOrwide = CType(0, Short)
        Me.JrBtnNet2.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbMeta3D
        Me.JrBtnNet2.Value = False
        '
        'JRBtnNet6
        '
        Me.JRBtnNet6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JRBtnNet6.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbApp
        Me.JRBtnNet6.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet6.BordeEsquinaMixto = True
        Me.JRBtnNet6.BotonBisel = CType(1, Short)
        Me.JRBtnNet6.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbPlano
        Me.JRBtnNet6.BotonBordeBisel = CType(4, Short)
        Me.JRBtnNet6.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet6.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JRBtnNet6.BotonColor2 = System.Drawing.Color.Red
        Me.JRBtnNet6.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JRBtnNet6.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet6.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbVertical
        Me.JRBtnNet6.BotRedondeo = CType(0, Short)
        Me.JRBtnNet6.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbNone
        Me.JRBtnNet6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet6.Función = JRBtnNets.JRBtnNet.FuncConstants.nbDefault
        Me.JRBtnNet6.Location = New System.Drawing.Point(22, 43)
        Me.JRBtnNet6.Name = "JRBtnNet6"
        Me.JRBtnNet6.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet6.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet6.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JRBtnNet6.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JRBtnNet6.ShapeAlto = CType(60, Short)
        Me.JRBtnNet6.ShapeAncho = CType(180, Short)
        Me.JRBtnNet6.ShapeBorde = CType(1, Short)
        Me.JRBtnNet6.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet6.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JRBtnNet6.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet6.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JRBtnNet6.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JRBtnNet6.Size = New System.Drawing.Size(804, 44)
        Me.JRBtnNet6.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JRBtnNet6.T3DBisel = CType(10, Short)
        Me.JRBtnNet6.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet6.T3DProfSombra = CType(5, Short)
        Me.JRBtnNet6.T3DSombraColor1 = System.Drawing.Color.White
        Me.JRBtnNet6.T3DSombraColor2 = System.Drawing.Color.Black
        Me.JRBtnNet6.TabIndex = 91
        Me.JRBtnNet6.Text = "JRBtnNet6"
        Me.JRBtnNet6.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JRBtnNet6.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JRBtnNet6.Texto = "Total $ 100000,00"
        Me.JRBtnNet6.TextoColor = System.Drawing.Color.White
        Me.JRBtnNet6.TextoFadeX = CType(0, Short)
        Me.JRBtnNet6.TextoFadeY = CType(0, Short)
        Me.JRBtnNet6.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet6.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JRBtnNet6.TextoOrwide = CType(0, Short)
        Me.JRBtnNet6.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbAllNet
        Me.JRBtnNet6.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbWin9x
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbPlano
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbUpLeft
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbNone
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.nbDefault
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 595)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet14.Size = New System.Drawing.Size(844, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 123
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbMeta3D
        Me.JrBtnNet14.Value = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(328, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 24)
        Me.Label11.TabIndex = 126
        Me.Label11.Text = "Recargo "
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(453, 95)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(143, 29)
        Me.TextBox9.TabIndex = 127
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(453, 131)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(143, 29)
        Me.TextBox10.TabIndex = 129
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(84, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(338, 24)
        Me.Label12.TabIndex = 128
        Me.Label12.Text = "Bonificación / Devolución Envases "
        '
        'JrBtnNet11
        '
        Me.JrBtnNet11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet11.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbApp
        Me.JrBtnNet11.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet11.BordeEsquinaMixto = True
        Me.JrBtnNet11.BotonBisel = CType(1, Short)
        Me.JrBtnNet11.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbPlano
        Me.JrBtnNet11.BotonBordeBisel = CType(4, Short)
        Me.JrBtnNet11.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet11.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet11.BotonColor2 = System.Drawing.Color.Red
        Me.JrBtnNet11.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet11.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet11.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbVertical
        Me.JrBtnNet11.BotRedondeo = CType(0, Short)
        Me.JrBtnNet11.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbNone
        Me.JrBtnNet11.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet11.Función = JRBtnNets.JRBtnNet.FuncConstants.nbDefault
        Me.JrBtnNet11.Location = New System.Drawing.Point(22, 171)
        Me.JrBtnNet11.Name = "JrBtnNet11"
        Me.JrBtnNet11.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet11.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet11.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet11.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet11.ShapeAlto = CType(60, Short)
        Me.JrBtnNet11.ShapeAncho = CType(180, Short)
        Me.JrBtnNet11.ShapeBorde = CType(1, Short)
        Me.JrBtnNet11.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet11.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet11.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet11.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet11.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet11.Size = New System.Drawing.Size(804, 44)
        Me.JrBtnNet11.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JrBtnNet11.T3DBisel = CType(10, Short)
        Me.JrBtnNet11.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet11.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet11.T3DSombraColor1 = System.Drawing.Color.White
        Me.JrBtnNet11.T3DSombraColor2 = System.Drawing.Color.Black
        Me.JrBtnNet11.TabIndex = 130
        Me.JrBtnNet11.Text = "JrBtnNet11"
        Me.JrBtnNet11.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet11.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet11.Texto = "Total $ 100000,00"
        Me.JrBtnNet11.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet11.TextoFadeX = CType(0, Short)
        Me.JrBtnNet11.TextoFadeY = CType(0, Short)
        Me.JrBtnNet11.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet11.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet11.TextoOrwide = CType(0, Short)
        Me.JrBtnNet11.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbAllNet
        Me.JrBtnNet11.Value = False
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbWin9x
        Me.JrBtnNet13.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbPlano
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbVerticaAndCenter
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbNone
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.nbDefault
        Me.JrBtnNet13.Location = New System.Drawing.Point(27, 122)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet13.Size = New System.Drawing.Size(61, 36)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 131
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet13.Texto = "(B/D)"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbAllNet
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet15
        '
        Me.JrBtnNet15.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbWin9x
        Me.JrBtnNet15.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet15.BordeEsquinaMixto = True
        Me.JrBtnNet15.BotonBisel = CType(1, Short)
        Me.JrBtnNet15.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbPlano
        Me.JrBtnNet15.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet15.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet15.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet15.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet15.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet15.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbVerticaAndCenter
        Me.JrBtnNet15.BotRedondeo = CType(0, Short)
        Me.JrBtnNet15.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbNone
        Me.JrBtnNet15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.Función = JRBtnNets.JRBtnNet.FuncConstants.nbDefault
        Me.JrBtnNet15.Location = New System.Drawing.Point(281, 89)
        Me.JrBtnNet15.Name = "JrBtnNet15"
        Me.JrBtnNet15.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet15.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet15.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet15.ShapeAlto = CType(60, Short)
        Me.JrBtnNet15.ShapeAncho = CType(180, Short)
        Me.JrBtnNet15.ShapeBorde = CType(1, Short)
        Me.JrBtnNet15.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet15.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet15.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet15.Size = New System.Drawing.Size(51, 36)
        Me.JrBtnNet15.T3D = JRBtnNets.JRBtnNet.TextConstants.nbResaltadoInterno
        Me.JrBtnNet15.T3DBisel = CType(10, Short)
        Me.JrBtnNet15.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet15.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet15.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet15.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.TabIndex = 132
        Me.JrBtnNet15.Text = "JrBtnNet15"
        Me.JrBtnNet15.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet15.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet15.Texto = "(R)"
        Me.JrBtnNet15.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet15.TextoFadeX = CType(0, Short)
        Me.JrBtnNet15.TextoFadeY = CType(0, Short)
        Me.JrBtnNet15.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet15.TextoOrwide = CType(0, Short)
        Me.JrBtnNet15.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbAllNet
        Me.JrBtnNet15.Value = False
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(623, 131)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(143, 29)
        Me.TextBox11.TabIndex = 133
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(599, 134)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 29)
        Me.Label13.TabIndex = 134
        Me.Label13.Text = "/"
        '
        'JrBtnNet16
        '
        Me.JrBtnNet16.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.nbApp
        Me.JrBtnNet16.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.BordeEsquinaMixto = True
        Me.JrBtnNet16.BotonBisel = CType(1, Short)
        Me.JrBtnNet16.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.nbMultiColor
        Me.JrBtnNet16.BotonBordeBisel = CType(1, Short)
        Me.JrBtnNet16.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet16.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet16.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet16.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JrBtnNet16.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.JrBtnNet16.BotonGradiente = JRBtnNets.JRBtnNet.Fade.nbUpLeft
        Me.JrBtnNet16.BotRedondeo = CType(3, Short)
        Me.JrBtnNet16.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nbAll
        Me.JrBtnNet16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.Función = JRBtnNets.JRBtnNet.FuncConstants.nbNavegár
        Me.JrBtnNet16.Location = New System.Drawing.Point(5, 490)
        Me.JrBtnNet16.Name = "JrBtnNet16"
        Me.JrBtnNet16.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet16.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet16.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.nbCenter
        Me.JrBtnNet16.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.nbMiddle
        Me.JrBtnNet16.ShapeAlto = CType(60, Short)
        Me.JrBtnNet16.ShapeAncho = CType(180, Short)
        Me.JrBtnNet16.ShapeBorde = CType(1, Short)
        Me.JrBtnNet16.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.nbPlano
        Me.JrBtnNet16.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.nbRoundBoxSolid
        Me.JrBtnNet16.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.nbCuadroRedondeado
        Me.JrBtnNet16.Size = New System.Drawing.Size(117, 40)
        Me.JrBtnNet16.T3D = JRBtnNets.JRBtnNet.TextConstants.nbHundido
        Me.JrBtnNet16.T3DBisel = CType(10, Short)
        Me.JrBtnNet16.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet16.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet16.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet16.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.TabIndex = 155
        Me.JrBtnNet16.Text = "JrBtnNet16"
        Me.JrBtnNet16.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.nbCenter
        Me.JrBtnNet16.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.nbMiddle
        Me.JrBtnNet16.Texto = "(F4) Nota"
        Me.JrBtnNet16.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet16.TextoFadeX = CType(0, Short)
        Me.JrBtnNet16.TextoFadeY = CType(0, Short)
        Me.JrBtnNet16.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.nbNormal
        Me.JrBtnNet16.TextoOrwide = CType(0, Short)
        Me.ToolTip1.SetToolTip(Me.JrBtnNet16, "De Enter Cuando está Seleccionado, o Clic o F9")
        Me.JrBtnNet16.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.nbMeta3D
        Me.JrBtnNet16.Value = False
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Image = My.Resources.Resources.new_file2
        Me.cmdAdd.Location = New System.Drawing.Point(788, 390)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(50, 44)
        Me.cmdAdd.TabIndex = 136
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Image = My.Resources.Resources.delete24
        Me.Button1.Location = New System.Drawing.Point(796, 489)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(43, 43)
        Me.Button1.TabIndex = 154
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Nota
        '
        Me.Nota.Enabled = False
        Me.Nota.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nota.Location = New System.Drawing.Point(128, 489)
        Me.Nota.MaxLength = 254
        Me.Nota.Name = "Nota"
        Me.Nota.Size = New System.Drawing.Size(663, 43)
        Me.Nota.TabIndex = 153
        Me.Nota.Text = ""
        '
        'MediaHoja
        '
        Me.MediaHoja.AutoSize = True
        Me.MediaHoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MediaHoja.Location = New System.Drawing.Point(716, 229)
        Me.MediaHoja.Name = "MediaHoja"
        Me.MediaHoja.Size = New System.Drawing.Size(114, 17)
        Me.MediaHoja.TabIndex = 162
        Me.MediaHoja.Text = "1/2 Hoja (Auto)"
        Me.MediaHoja.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(595, 229)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 161
        Me.Label16.Text = "Fuente :"
        '
        'TamañoFuente
        '
        Me.TamañoFuente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamañoFuente.Location = New System.Drawing.Point(650, 227)
        Me.TamañoFuente.Maximum = New Decimal(New Integer() {13, 0, 0, 0})
        Me.TamañoFuente.Minimum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TamañoFuente.Name = "TamañoFuente"
        Me.TamañoFuente.Size = New System.Drawing.Size(52, 20)
        Me.TamañoFuente.TabIndex = 160
        Me.TamañoFuente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamañoFuente.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'ComboDoc
        '
        Me.ComboDoc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboDoc.FormattingEnabled = True
        Me.ComboDoc.Location = New System.Drawing.Point(347, 227)
        Me.ComboDoc.Name = "ComboDoc"
        Me.ComboDoc.Size = New System.Drawing.Size(236, 21)
        Me.ComboDoc.TabIndex = 159
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(224, 229)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 158
        Me.Label14.Text = "Copias :"
        '
        'NroCopias
        '
        Me.NroCopias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroCopias.Location = New System.Drawing.Point(279, 227)
        Me.NroCopias.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NroCopias.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NroCopias.Name = "NroCopias"
        Me.NroCopias.Size = New System.Drawing.Size(38, 20)
        Me.NroCopias.TabIndex = 157
        Me.NroCopias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NroCopias.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Comprobante
        '
        Me.Comprobante.AutoSize = True
        Me.Comprobante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comprobante.Location = New System.Drawing.Point(27, 229)
        Me.Comprobante.Name = "Comprobante"
        Me.Comprobante.Size = New System.Drawing.Size(173, 17)
        Me.Comprobante.TabIndex = 156
        Me.Comprobante.Text = "Imprimir Comprobante (F1)"
        Me.Comprobante.UseVisualStyleBackColor = True
        '
        'PagoCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(844, 636)
        Me.Controls.Add(Me.MediaHoja)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TamañoFuente)
        Me.Controls.Add(Me.ComboDoc)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.NroCopias)
        Me.Controls.Add(Me.Comprobante)
        Me.Controls.Add(Me.JrBtnNet16)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Nota)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.JrBtnNet11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.JrBtnNet1)
        Me.Controls.Add(Me.Titulo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.JrBtnNet5)
        Me.Controls.Add(Me.JrBtnNet4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.JrBtnNet3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.JrBtnNet12)
        Me.Controls.Add(Me.JrBtnNet2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.JRBtnNet6)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet15)
        Me.KeyPreview = True
        Me.Name = "PagoCompras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pago Compra"
        Me.Panel2.ResumeLayout(False)
        CType(Me.TamañoFuente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NroCopias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
