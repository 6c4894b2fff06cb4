Partial Class InformeDeVentas
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformeDeVentas))
        Me.JrBtnNet19 = New JRBtnNets.JRBtnNet()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.JrBtnNet21 = New JRBtnNets.JRBtnNet()
        Me.TotalIVA = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet37 = New JRBtnNets.JRBtnNet()
        Me.TotalNeto = New JRBtnNets.JRBtnNet()
        Me.TotalDev = New JRBtnNets.JRBtnNet()
        Me.NroDev = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet24 = New JRBtnNets.JRBtnNet()
        Me.TotalBon = New JRBtnNets.JRBtnNet()
        Me.NroBon = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet27 = New JRBtnNets.JRBtnNet()
        Me.TotalRecargos = New JRBtnNets.JRBtnNet()
        Me.NroRecargos = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet35 = New JRBtnNets.JRBtnNet()
        Me.TotalOtros = New JRBtnNets.JRBtnNet()
        Me.NroOtros = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet12 = New JRBtnNets.JRBtnNet()
        Me.TotalCorr = New JRBtnNets.JRBtnNet()
        Me.NroCorr = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet9 = New JRBtnNets.JRBtnNet()
        Me.TotalEfect = New JRBtnNets.JRBtnNet()
        Me.NroEfect = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet6 = New JRBtnNets.JRBtnNet()
        Me.TotalVentas = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet4 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet3 = New JRBtnNets.JRBtnNet()
        Me.OperacionesVentas = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet1 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet20 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet16 = New JRBtnNets.JRBtnNet()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TotalCC = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet31 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet32 = New JRBtnNets.JRBtnNet()
        Me.NroCC = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet34 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet18 = New JRBtnNets.JRBtnNet()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Cajas = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Clientes = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Vendedores = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Dia = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Mes = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Año = New System.Windows.Forms.DateTimePicker()
        Me.diario = New System.Windows.Forms.RadioButton()
        Me.mensual = New System.Windows.Forms.RadioButton()
        Me.anual = New System.Windows.Forms.RadioButton()
        Me.ImprimirInforme = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.JrBtnNet19.SuspendLayout()
        Me.JrBtnNet16.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'JrBtnNet19
        '
        Me.JrBtnNet19.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.JrBtnNet19.BordeEsquinaMixto = True
        Me.JrBtnNet19.BotonBisel = CType(1, Short)
        Me.JrBtnNet19.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderLinea
        Me.JrBtnNet19.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet19.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet19.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet19.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet19.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet19.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet19.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet19.BotRedondeo = CType(0, Short)
        Me.JrBtnNet19.Controls.Add(Me.Button5)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet21)
        Me.JrBtnNet19.Controls.Add(Me.TotalIVA)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet37)
        Me.JrBtnNet19.Controls.Add(Me.TotalNeto)
        Me.JrBtnNet19.Controls.Add(Me.TotalDev)
        Me.JrBtnNet19.Controls.Add(Me.NroDev)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet24)
        Me.JrBtnNet19.Controls.Add(Me.TotalBon)
        Me.JrBtnNet19.Controls.Add(Me.NroBon)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet27)
        Me.JrBtnNet19.Controls.Add(Me.TotalRecargos)
        Me.JrBtnNet19.Controls.Add(Me.NroRecargos)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet35)
        Me.JrBtnNet19.Controls.Add(Me.TotalOtros)
        Me.JrBtnNet19.Controls.Add(Me.NroOtros)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet12)
        Me.JrBtnNet19.Controls.Add(Me.TotalCorr)
        Me.JrBtnNet19.Controls.Add(Me.NroCorr)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet9)
        Me.JrBtnNet19.Controls.Add(Me.TotalEfect)
        Me.JrBtnNet19.Controls.Add(Me.NroEfect)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet6)
        Me.JrBtnNet19.Controls.Add(Me.TotalVentas)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet4)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet3)
        Me.JrBtnNet19.Controls.Add(Me.OperacionesVentas)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet1)
        Me.JrBtnNet19.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet19.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet19.Location = New System.Drawing.Point(349, 62)
        Me.JrBtnNet19.Name = "JrBtnNet19"
        Me.JrBtnNet19.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet19.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet19.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet19.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet19.ShapeAlto = CType(60, Short)
        Me.JrBtnNet19.ShapeAncho = CType(180, Short)
        Me.JrBtnNet19.ShapeBorde = CType(1, Short)
        Me.JrBtnNet19.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet19.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet19.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet19.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet19.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet19.Size = New System.Drawing.Size(650, 279)
        Me.JrBtnNet19.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet19.T3DBisel = CType(20, Short)
        Me.JrBtnNet19.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet19.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet19.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet19.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet19.TabIndex = 24
        Me.JrBtnNet19.Text = "JrBtnNet19"
        Me.JrBtnNet19.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Center
        Me.JrBtnNet19.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Top
        Me.JrBtnNet19.Texto = "Ventas"
        Me.JrBtnNet19.TextoColor = System.Drawing.Color.Black
        Me.JrBtnNet19.TextoFadeX = CType(0, Short)
        Me.JrBtnNet19.TextoFadeY = CType(0, Short)
        Me.JrBtnNet19.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet19.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet19.TextoOrwide = CType(0, Short)
        Me.JrBtnNet19.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.JrBtnNet19.Value = False
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.lupacaja
        Me.Button5.Location = New System.Drawing.Point(488, 49)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(141, 45)
        Me.Button5.TabIndex = 188
        Me.Button5.Text = "Ver Detalle"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'JrBtnNet21
        '
        Me.JrBtnNet21.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet21.BordeEsquinaMixto = True
        Me.JrBtnNet21.BotonBisel = CType(1, Short)
        Me.JrBtnNet21.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet21.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet21.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet21.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet21.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet21.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet21.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet21.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet21.BotRedondeo = CType(3, Short)
        Me.JrBtnNet21.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet21.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet21.Location = New System.Drawing.Point(502, 194)
        Me.JrBtnNet21.Name = "JrBtnNet21"
        Me.JrBtnNet21.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet21.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet21.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet21.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet21.ShapeAlto = CType(60, Short)
        Me.JrBtnNet21.ShapeAncho = CType(180, Short)
        Me.JrBtnNet21.ShapeBorde = CType(1, Short)
        Me.JrBtnNet21.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet21.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet21.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet21.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet21.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet21.Size = New System.Drawing.Size(115, 30)
        Me.JrBtnNet21.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet21.T3DBisel = CType(10, Short)
        Me.JrBtnNet21.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet21.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet21.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet21.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet21.TabIndex = 67
        Me.JrBtnNet21.Text = "JrBtnNet21"
        Me.JrBtnNet21.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.JrBtnNet21.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet21.Texto = "IVA Venta"
        Me.JrBtnNet21.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet21.TextoFadeX = CType(0, Short)
        Me.JrBtnNet21.TextoFadeY = CType(0, Short)
        Me.JrBtnNet21.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet21.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet21.TextoOrwide = CType(0, Short)
        Me.JrBtnNet21.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet21.Value = False
        '
        'TotalIVA
        '
        Me.TotalIVA.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.TotalIVA.BordeEsquinaMixto = True
        Me.TotalIVA.BotonBisel = CType(2, Short)
        Me.TotalIVA.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.TotalIVA.BotonBordeBisel = CType(2, Short)
        Me.TotalIVA.BotonBordeMeseta = CType(1, Short)
        Me.TotalIVA.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalIVA.BotonColor2 = System.Drawing.Color.White
        Me.TotalIVA.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalIVA.BotonColorFondo = System.Drawing.Color.LightGoldenrodYellow
        Me.TotalIVA.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.TotalIVA.BotRedondeo = CType(0, Short)
        Me.TotalIVA.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.TotalIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalIVA.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.TotalIVA.Location = New System.Drawing.Point(489, 230)
        Me.TotalIVA.Name = "TotalIVA"
        Me.TotalIVA.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalIVA.SelectGrupo = CType(0, Byte)
        Me.TotalIVA.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.TotalIVA.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.TotalIVA.ShapeAlto = CType(60, Short)
        Me.TotalIVA.ShapeAncho = CType(180, Short)
        Me.TotalIVA.ShapeBorde = CType(1, Short)
        Me.TotalIVA.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalIVA.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.TotalIVA.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalIVA.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.TotalIVA.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.TotalIVA.Size = New System.Drawing.Size(140, 28)
        Me.TotalIVA.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.TotalIVA.T3DBisel = CType(10, Short)
        Me.TotalIVA.T3DColorBisel = System.Drawing.Color.White
        Me.TotalIVA.T3DProfSombra = CType(10, Short)
        Me.TotalIVA.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.TotalIVA.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.TotalIVA.TabIndex = 66
        Me.TotalIVA.Text = "JrBtnNet38"
        Me.TotalIVA.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.TotalIVA.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.TotalIVA.Texto = "0"
        Me.TotalIVA.TextoColor = System.Drawing.Color.Black
        Me.TotalIVA.TextoFadeX = CType(0, Short)
        Me.TotalIVA.TextoFadeY = CType(0, Short)
        Me.TotalIVA.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalIVA.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.TotalIVA.TextoOrwide = CType(0, Short)
        Me.TotalIVA.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.TotalIVA.Value = False
        '
        'JrBtnNet37
        '
        Me.JrBtnNet37.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet37.BordeEsquinaMixto = True
        Me.JrBtnNet37.BotonBisel = CType(1, Short)
        Me.JrBtnNet37.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet37.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet37.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet37.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet37.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet37.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet37.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet37.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet37.BotRedondeo = CType(3, Short)
        Me.JrBtnNet37.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet37.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet37.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet37.Location = New System.Drawing.Point(502, 108)
        Me.JrBtnNet37.Name = "JrBtnNet37"
        Me.JrBtnNet37.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet37.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet37.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet37.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet37.ShapeAlto = CType(60, Short)
        Me.JrBtnNet37.ShapeAncho = CType(180, Short)
        Me.JrBtnNet37.ShapeBorde = CType(1, Short)
        Me.JrBtnNet37.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet37.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet37.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet37.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet37.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet37.Size = New System.Drawing.Size(115, 30)
        Me.JrBtnNet37.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet37.T3DBisel = CType(10, Short)
        Me.JrBtnNet37.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet37.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet37.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet37.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet37.TabIndex = 65
        Me.JrBtnNet37.Text = "JrBtnNet37"
        Me.JrBtnNet37.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.JrBtnNet37.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet37.Texto = "Total"
        Me.JrBtnNet37.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet37.TextoFadeX = CType(0, Short)
        Me.JrBtnNet37.TextoFadeY = CType(0, Short)
        Me.JrBtnNet37.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet37.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet37.TextoOrwide = CType(0, Short)
        Me.JrBtnNet37.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet37.Value = False
        '
        'TotalNeto
        '
        Me.TotalNeto.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.TotalNeto.BordeEsquinaMixto = True
        Me.TotalNeto.BotonBisel = CType(2, Short)
        Me.TotalNeto.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.TotalNeto.BotonBordeBisel = CType(2, Short)
        Me.TotalNeto.BotonBordeMeseta = CType(1, Short)
        Me.TotalNeto.BotonColor1 = System.Drawing.Color.Red
        Me.TotalNeto.BotonColor2 = System.Drawing.Color.White
        Me.TotalNeto.BotonColor3 = System.Drawing.Color.Red
        Me.TotalNeto.BotonColorFondo = System.Drawing.Color.Red
        Me.TotalNeto.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.TotalNeto.BotRedondeo = CType(0, Short)
        Me.TotalNeto.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.TotalNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalNeto.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.TotalNeto.Location = New System.Drawing.Point(489, 144)
        Me.TotalNeto.Name = "TotalNeto"
        Me.TotalNeto.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalNeto.SelectGrupo = CType(0, Byte)
        Me.TotalNeto.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.TotalNeto.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.TotalNeto.ShapeAlto = CType(60, Short)
        Me.TotalNeto.ShapeAncho = CType(180, Short)
        Me.TotalNeto.ShapeBorde = CType(1, Short)
        Me.TotalNeto.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalNeto.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.TotalNeto.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalNeto.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.TotalNeto.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.TotalNeto.Size = New System.Drawing.Size(140, 28)
        Me.TotalNeto.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.TotalNeto.T3DBisel = CType(10, Short)
        Me.TotalNeto.T3DColorBisel = System.Drawing.Color.White
        Me.TotalNeto.T3DProfSombra = CType(10, Short)
        Me.TotalNeto.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.TotalNeto.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.TotalNeto.TabIndex = 64
        Me.TotalNeto.Text = "JrBtnNet36"
        Me.TotalNeto.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.TotalNeto.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.TotalNeto.Texto = "0"
        Me.TotalNeto.TextoColor = System.Drawing.Color.White
        Me.TotalNeto.TextoFadeX = CType(0, Short)
        Me.TotalNeto.TextoFadeY = CType(0, Short)
        Me.TotalNeto.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalNeto.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.TotalNeto.TextoOrwide = CType(0, Short)
        Me.TotalNeto.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.TotalNeto.Value = False
        '
        'TotalDev
        '
        Me.TotalDev.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.TotalDev.BordeEsquinaMixto = True
        Me.TotalDev.BotonBisel = CType(2, Short)
        Me.TotalDev.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.TotalDev.BotonBordeBisel = CType(2, Short)
        Me.TotalDev.BotonBordeMeseta = CType(1, Short)
        Me.TotalDev.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalDev.BotonColor2 = System.Drawing.Color.White
        Me.TotalDev.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalDev.BotonColorFondo = System.Drawing.Color.DimGray
        Me.TotalDev.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.TotalDev.BotRedondeo = CType(0, Short)
        Me.TotalDev.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.TotalDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalDev.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.TotalDev.Location = New System.Drawing.Point(339, 145)
        Me.TotalDev.Name = "TotalDev"
        Me.TotalDev.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalDev.SelectGrupo = CType(0, Byte)
        Me.TotalDev.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.TotalDev.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.TotalDev.ShapeAlto = CType(60, Short)
        Me.TotalDev.ShapeAncho = CType(180, Short)
        Me.TotalDev.ShapeBorde = CType(1, Short)
        Me.TotalDev.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalDev.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.TotalDev.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalDev.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.TotalDev.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.TotalDev.Size = New System.Drawing.Size(140, 28)
        Me.TotalDev.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.TotalDev.T3DBisel = CType(10, Short)
        Me.TotalDev.T3DColorBisel = System.Drawing.Color.White
        Me.TotalDev.T3DProfSombra = CType(10, Short)
        Me.TotalDev.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.TotalDev.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.TotalDev.TabIndex = 63
        Me.TotalDev.Text = "JrBtnNet22"
        Me.TotalDev.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.TotalDev.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.TotalDev.Texto = "0"
        Me.TotalDev.TextoColor = System.Drawing.Color.White
        Me.TotalDev.TextoFadeX = CType(0, Short)
        Me.TotalDev.TextoFadeY = CType(0, Short)
        Me.TotalDev.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalDev.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.TotalDev.TextoOrwide = CType(0, Short)
        Me.TotalDev.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.TotalDev.Value = False
        '
        'NroDev
        '
        Me.NroDev.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.NroDev.BordeEsquinaMixto = True
        Me.NroDev.BotonBisel = CType(2, Short)
        Me.NroDev.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.NroDev.BotonBordeBisel = CType(2, Short)
        Me.NroDev.BotonBordeMeseta = CType(1, Short)
        Me.NroDev.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroDev.BotonColor2 = System.Drawing.Color.White
        Me.NroDev.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroDev.BotonColorFondo = System.Drawing.Color.DimGray
        Me.NroDev.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.NroDev.BotRedondeo = CType(0, Short)
        Me.NroDev.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.NroDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroDev.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.NroDev.Location = New System.Drawing.Point(210, 145)
        Me.NroDev.Name = "NroDev"
        Me.NroDev.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NroDev.SelectGrupo = CType(0, Byte)
        Me.NroDev.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.NroDev.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.NroDev.ShapeAlto = CType(60, Short)
        Me.NroDev.ShapeAncho = CType(180, Short)
        Me.NroDev.ShapeBorde = CType(1, Short)
        Me.NroDev.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroDev.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.NroDev.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroDev.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.NroDev.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.NroDev.Size = New System.Drawing.Size(115, 28)
        Me.NroDev.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.NroDev.T3DBisel = CType(10, Short)
        Me.NroDev.T3DColorBisel = System.Drawing.Color.White
        Me.NroDev.T3DProfSombra = CType(10, Short)
        Me.NroDev.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.NroDev.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.NroDev.TabIndex = 62
        Me.NroDev.Text = "JrBtnNet23"
        Me.NroDev.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.NroDev.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.NroDev.Texto = "0"
        Me.NroDev.TextoColor = System.Drawing.Color.White
        Me.NroDev.TextoFadeX = CType(0, Short)
        Me.NroDev.TextoFadeY = CType(0, Short)
        Me.NroDev.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroDev.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.NroDev.TextoOrwide = CType(0, Short)
        Me.NroDev.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.NroDev.Value = False
        '
        'JrBtnNet24
        '
        Me.JrBtnNet24.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet24.BordeEsquinaMixto = True
        Me.JrBtnNet24.BotonBisel = CType(1, Short)
        Me.JrBtnNet24.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet24.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet24.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet24.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet24.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet24.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet24.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet24.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet24.BotRedondeo = CType(3, Short)
        Me.JrBtnNet24.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet24.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet24.Location = New System.Drawing.Point(17, 142)
        Me.JrBtnNet24.Name = "JrBtnNet24"
        Me.JrBtnNet24.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet24.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet24.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet24.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet24.ShapeAlto = CType(60, Short)
        Me.JrBtnNet24.ShapeAncho = CType(180, Short)
        Me.JrBtnNet24.ShapeBorde = CType(1, Short)
        Me.JrBtnNet24.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet24.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet24.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet24.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet24.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet24.Size = New System.Drawing.Size(189, 30)
        Me.JrBtnNet24.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet24.T3DBisel = CType(10, Short)
        Me.JrBtnNet24.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet24.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet24.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet24.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet24.TabIndex = 61
        Me.JrBtnNet24.Text = "JrBtnNet24"
        Me.JrBtnNet24.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Left
        Me.JrBtnNet24.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet24.Texto = "Dev. Envases :"
        Me.JrBtnNet24.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet24.TextoFadeX = CType(0, Short)
        Me.JrBtnNet24.TextoFadeY = CType(0, Short)
        Me.JrBtnNet24.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet24.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet24.TextoOrwide = CType(0, Short)
        Me.JrBtnNet24.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet24.Value = False
        '
        'TotalBon
        '
        Me.TotalBon.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.TotalBon.BordeEsquinaMixto = True
        Me.TotalBon.BotonBisel = CType(2, Short)
        Me.TotalBon.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.TotalBon.BotonBordeBisel = CType(2, Short)
        Me.TotalBon.BotonBordeMeseta = CType(1, Short)
        Me.TotalBon.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalBon.BotonColor2 = System.Drawing.Color.White
        Me.TotalBon.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalBon.BotonColorFondo = System.Drawing.Color.DimGray
        Me.TotalBon.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.TotalBon.BotRedondeo = CType(0, Short)
        Me.TotalBon.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.TotalBon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBon.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.TotalBon.Location = New System.Drawing.Point(339, 116)
        Me.TotalBon.Name = "TotalBon"
        Me.TotalBon.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalBon.SelectGrupo = CType(0, Byte)
        Me.TotalBon.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.TotalBon.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.TotalBon.ShapeAlto = CType(60, Short)
        Me.TotalBon.ShapeAncho = CType(180, Short)
        Me.TotalBon.ShapeBorde = CType(1, Short)
        Me.TotalBon.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBon.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.TotalBon.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalBon.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.TotalBon.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.TotalBon.Size = New System.Drawing.Size(140, 28)
        Me.TotalBon.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.TotalBon.T3DBisel = CType(10, Short)
        Me.TotalBon.T3DColorBisel = System.Drawing.Color.White
        Me.TotalBon.T3DProfSombra = CType(10, Short)
        Me.TotalBon.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.TotalBon.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.TotalBon.TabIndex = 60
        Me.TotalBon.Text = "JrBtnNet25"
        Me.TotalBon.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.TotalBon.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.TotalBon.Texto = "0"
        Me.TotalBon.TextoColor = System.Drawing.Color.White
        Me.TotalBon.TextoFadeX = CType(0, Short)
        Me.TotalBon.TextoFadeY = CType(0, Short)
        Me.TotalBon.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBon.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.TotalBon.TextoOrwide = CType(0, Short)
        Me.TotalBon.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.TotalBon.Value = False
        '
        'NroBon
        '
        Me.NroBon.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.NroBon.BordeEsquinaMixto = True
        Me.NroBon.BotonBisel = CType(2, Short)
        Me.NroBon.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.NroBon.BotonBordeBisel = CType(2, Short)
        Me.NroBon.BotonBordeMeseta = CType(1, Short)
        Me.NroBon.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroBon.BotonColor2 = System.Drawing.Color.White
        Me.NroBon.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroBon.BotonColorFondo = System.Drawing.Color.DimGray
        Me.NroBon.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.NroBon.BotRedondeo = CType(0, Short)
        Me.NroBon.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.NroBon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroBon.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.NroBon.Location = New System.Drawing.Point(210, 116)
        Me.NroBon.Name = "NroBon"
        Me.NroBon.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NroBon.SelectGrupo = CType(0, Byte)
        Me.NroBon.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.NroBon.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.NroBon.ShapeAlto = CType(60, Short)
        Me.NroBon.ShapeAncho = CType(180, Short)
        Me.NroBon.ShapeBorde = CType(1, Short)
        Me.NroBon.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroBon.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.NroBon.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroBon.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.NroBon.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.NroBon.Size = New System.Drawing.Size(115, 28)
        Me.NroBon.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.NroBon.T3DBisel = CType(10, Short)
        Me.NroBon.T3DColorBisel = System.Drawing.Color.White
        Me.NroBon.T3DProfSombra = CType(10, Short)
        Me.NroBon.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.NroBon.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.NroBon.TabIndex = 59
        Me.NroBon.Text = "JrBtnNet26"
        Me.NroBon.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.NroBon.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.NroBon.Texto = "0"
        Me.NroBon.TextoColor = System.Drawing.Color.White
        Me.NroBon.TextoFadeX = CType(0, Short)
        Me.NroBon.TextoFadeY = CType(0, Short)
        Me.NroBon.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroBon.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.NroBon.TextoOrwide = CType(0, Short)
        Me.NroBon.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.NroBon.Value = False
        '
        'JrBtnNet27
        '
        Me.JrBtnNet27.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet27.BordeEsquinaMixto = True
        Me.JrBtnNet27.BotonBisel = CType(1, Short)
        Me.JrBtnNet27.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet27.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet27.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet27.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet27.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet27.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet27.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet27.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet27.BotRedondeo = CType(3, Short)
        Me.JrBtnNet27.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet27.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet27.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet27.Location = New System.Drawing.Point(14, 112)
        Me.JrBtnNet27.Name = "JrBtnNet27"
        Me.JrBtnNet27.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet27.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet27.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet27.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet27.ShapeAlto = CType(60, Short)
        Me.JrBtnNet27.ShapeAncho = CType(180, Short)
        Me.JrBtnNet27.ShapeBorde = CType(1, Short)
        Me.JrBtnNet27.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet27.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet27.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet27.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet27.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet27.Size = New System.Drawing.Size(194, 30)
        Me.JrBtnNet27.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet27.T3DBisel = CType(10, Short)
        Me.JrBtnNet27.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet27.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet27.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet27.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet27.TabIndex = 58
        Me.JrBtnNet27.Text = "JrBtnNet27"
        Me.JrBtnNet27.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Left
        Me.JrBtnNet27.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet27.Texto = "Bonificaciones :"
        Me.JrBtnNet27.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet27.TextoFadeX = CType(0, Short)
        Me.JrBtnNet27.TextoFadeY = CType(0, Short)
        Me.JrBtnNet27.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet27.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet27.TextoOrwide = CType(0, Short)
        Me.JrBtnNet27.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet27.Value = False
        '
        'TotalRecargos
        '
        Me.TotalRecargos.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.TotalRecargos.BordeEsquinaMixto = True
        Me.TotalRecargos.BotonBisel = CType(2, Short)
        Me.TotalRecargos.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.TotalRecargos.BotonBordeBisel = CType(2, Short)
        Me.TotalRecargos.BotonBordeMeseta = CType(1, Short)
        Me.TotalRecargos.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalRecargos.BotonColor2 = System.Drawing.Color.White
        Me.TotalRecargos.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalRecargos.BotonColorFondo = System.Drawing.Color.DimGray
        Me.TotalRecargos.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.TotalRecargos.BotRedondeo = CType(0, Short)
        Me.TotalRecargos.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.TotalRecargos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalRecargos.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.TotalRecargos.Location = New System.Drawing.Point(339, 87)
        Me.TotalRecargos.Name = "TotalRecargos"
        Me.TotalRecargos.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalRecargos.SelectGrupo = CType(0, Byte)
        Me.TotalRecargos.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.TotalRecargos.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.TotalRecargos.ShapeAlto = CType(60, Short)
        Me.TotalRecargos.ShapeAncho = CType(180, Short)
        Me.TotalRecargos.ShapeBorde = CType(1, Short)
        Me.TotalRecargos.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalRecargos.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.TotalRecargos.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalRecargos.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.TotalRecargos.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.TotalRecargos.Size = New System.Drawing.Size(140, 28)
        Me.TotalRecargos.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.TotalRecargos.T3DBisel = CType(10, Short)
        Me.TotalRecargos.T3DColorBisel = System.Drawing.Color.White
        Me.TotalRecargos.T3DProfSombra = CType(10, Short)
        Me.TotalRecargos.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.TotalRecargos.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.TotalRecargos.TabIndex = 57
        Me.TotalRecargos.Text = "JrBtnNet28"
        Me.TotalRecargos.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.TotalRecargos.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.TotalRecargos.Texto = "0"
        Me.TotalRecargos.TextoColor = System.Drawing.Color.White
        Me.TotalRecargos.TextoFadeX = CType(0, Short)
        Me.TotalRecargos.TextoFadeY = CType(0, Short)
        Me.TotalRecargos.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalRecargos.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.TotalRecargos.TextoOrwide = CType(0, Short)
        Me.TotalRecargos.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.TotalRecargos.Value = False
        '
        'NroRecargos
        '
        Me.NroRecargos.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.NroRecargos.BordeEsquinaMixto = True
        Me.NroRecargos.BotonBisel = CType(2, Short)
        Me.NroRecargos.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.NroRecargos.BotonBordeBisel = CType(2, Short)
        Me.NroRecargos.BotonBordeMeseta = CType(1, Short)
        Me.NroRecargos.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroRecargos.BotonColor2 = System.Drawing.Color.White
        Me.NroRecargos.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroRecargos.BotonColorFondo = System.Drawing.Color.DimGray
        Me.NroRecargos.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.NroRecargos.BotRedondeo = CType(0, Short)
        Me.NroRecargos.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.NroRecargos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroRecargos.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.NroRecargos.Location = New System.Drawing.Point(210, 87)
        Me.NroRecargos.Name = "NroRecargos"
        Me.NroRecargos.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NroRecargos.SelectGrupo = CType(0, Byte)
        Me.NroRecargos.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.NroRecargos.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.NroRecargos.ShapeAlto = CType(60, Short)
        Me.NroRecargos.ShapeAncho = CType(180, Short)
        Me.NroRecargos.ShapeBorde = CType(1, Short)
        Me.NroRecargos.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroRecargos.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.NroRecargos.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroRecargos.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.NroRecargos.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.NroRecargos.Size = New System.Drawing.Size(115, 28)
        Me.NroRecargos.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.NroRecargos.T3DBisel = CType(10, Short)
        Me.NroRecargos.T3DColorBisel = System.Drawing.Color.White
        Me.NroRecargos.T3DProfSombra = CType(10, Short)
        Me.NroRecargos.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.NroRecargos.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.NroRecargos.TabIndex = 56
        Me.NroRecargos.Text = "JrBtnNet29"
        Me.NroRecargos.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.NroRecargos.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.NroRecargos.Texto = "0"
        Me.NroRecargos.TextoColor = System.Drawing.Color.White
        Me.NroRecargos.TextoFadeX = CType(0, Short)
        Me.NroRecargos.TextoFadeY = CType(0, Short)
        Me.NroRecargos.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroRecargos.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.NroRecargos.TextoOrwide = CType(0, Short)
        Me.NroRecargos.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.NroRecargos.Value = False
        '
        'JrBtnNet35
        '
        Me.JrBtnNet35.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet35.BordeEsquinaMixto = True
        Me.JrBtnNet35.BotonBisel = CType(1, Short)
        Me.JrBtnNet35.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet35.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet35.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet35.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet35.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet35.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet35.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet35.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet35.BotRedondeo = CType(3, Short)
        Me.JrBtnNet35.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet35.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet35.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet35.Location = New System.Drawing.Point(36, 84)
        Me.JrBtnNet35.Name = "JrBtnNet35"
        Me.JrBtnNet35.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet35.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet35.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet35.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet35.ShapeAlto = CType(60, Short)
        Me.JrBtnNet35.ShapeAncho = CType(180, Short)
        Me.JrBtnNet35.ShapeBorde = CType(1, Short)
        Me.JrBtnNet35.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet35.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet35.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet35.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet35.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet35.Size = New System.Drawing.Size(170, 30)
        Me.JrBtnNet35.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet35.T3DBisel = CType(10, Short)
        Me.JrBtnNet35.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet35.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet35.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet35.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet35.TabIndex = 55
        Me.JrBtnNet35.Text = "JrBtnNet35"
        Me.JrBtnNet35.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Left
        Me.JrBtnNet35.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet35.Texto = "Recargos :"
        Me.JrBtnNet35.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet35.TextoFadeX = CType(0, Short)
        Me.JrBtnNet35.TextoFadeY = CType(0, Short)
        Me.JrBtnNet35.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet35.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet35.TextoOrwide = CType(0, Short)
        Me.JrBtnNet35.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet35.Value = False
        '
        'TotalOtros
        '
        Me.TotalOtros.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.TotalOtros.BordeEsquinaMixto = True
        Me.TotalOtros.BotonBisel = CType(2, Short)
        Me.TotalOtros.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.TotalOtros.BotonBordeBisel = CType(2, Short)
        Me.TotalOtros.BotonBordeMeseta = CType(1, Short)
        Me.TotalOtros.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalOtros.BotonColor2 = System.Drawing.Color.White
        Me.TotalOtros.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalOtros.BotonColorFondo = System.Drawing.Color.DimGray
        Me.TotalOtros.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.TotalOtros.BotRedondeo = CType(0, Short)
        Me.TotalOtros.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.TotalOtros.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalOtros.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.TotalOtros.Location = New System.Drawing.Point(339, 239)
        Me.TotalOtros.Name = "TotalOtros"
        Me.TotalOtros.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalOtros.SelectGrupo = CType(0, Byte)
        Me.TotalOtros.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.TotalOtros.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.TotalOtros.ShapeAlto = CType(60, Short)
        Me.TotalOtros.ShapeAncho = CType(180, Short)
        Me.TotalOtros.ShapeBorde = CType(1, Short)
        Me.TotalOtros.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalOtros.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.TotalOtros.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalOtros.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.TotalOtros.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.TotalOtros.Size = New System.Drawing.Size(140, 28)
        Me.TotalOtros.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.TotalOtros.T3DBisel = CType(10, Short)
        Me.TotalOtros.T3DColorBisel = System.Drawing.Color.White
        Me.TotalOtros.T3DProfSombra = CType(10, Short)
        Me.TotalOtros.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.TotalOtros.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.TotalOtros.TabIndex = 53
        Me.TotalOtros.Text = "JrBtnNet14"
        Me.TotalOtros.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.TotalOtros.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.TotalOtros.Texto = "0"
        Me.TotalOtros.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalOtros.TextoFadeX = CType(0, Short)
        Me.TotalOtros.TextoFadeY = CType(0, Short)
        Me.TotalOtros.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalOtros.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.TotalOtros.TextoOrwide = CType(0, Short)
        Me.TotalOtros.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.TotalOtros.Value = False
        '
        'NroOtros
        '
        Me.NroOtros.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.NroOtros.BordeEsquinaMixto = True
        Me.NroOtros.BotonBisel = CType(2, Short)
        Me.NroOtros.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.NroOtros.BotonBordeBisel = CType(2, Short)
        Me.NroOtros.BotonBordeMeseta = CType(1, Short)
        Me.NroOtros.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroOtros.BotonColor2 = System.Drawing.Color.White
        Me.NroOtros.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroOtros.BotonColorFondo = System.Drawing.Color.DimGray
        Me.NroOtros.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.NroOtros.BotRedondeo = CType(0, Short)
        Me.NroOtros.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.NroOtros.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroOtros.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.NroOtros.Location = New System.Drawing.Point(210, 239)
        Me.NroOtros.Name = "NroOtros"
        Me.NroOtros.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NroOtros.SelectGrupo = CType(0, Byte)
        Me.NroOtros.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.NroOtros.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.NroOtros.ShapeAlto = CType(60, Short)
        Me.NroOtros.ShapeAncho = CType(180, Short)
        Me.NroOtros.ShapeBorde = CType(1, Short)
        Me.NroOtros.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroOtros.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.NroOtros.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroOtros.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.NroOtros.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.NroOtros.Size = New System.Drawing.Size(115, 28)
        Me.NroOtros.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.NroOtros.T3DBisel = CType(10, Short)
        Me.NroOtros.T3DColorBisel = System.Drawing.Color.White
        Me.NroOtros.T3DProfSombra = CType(10, Short)
        Me.NroOtros.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.NroOtros.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.NroOtros.TabIndex = 52
        Me.NroOtros.Text = "JrBtnNet13"
        Me.NroOtros.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.NroOtros.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.NroOtros.Texto = "0"
        Me.NroOtros.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroOtros.TextoFadeX = CType(0, Short)
        Me.NroOtros.TextoFadeY = CType(0, Short)
        Me.NroOtros.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroOtros.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.NroOtros.TextoOrwide = CType(0, Short)
        Me.NroOtros.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.NroOtros.Value = False
        '
        'JrBtnNet12
        '
        Me.JrBtnNet12.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet12.BordeEsquinaMixto = True
        Me.JrBtnNet12.BotonBisel = CType(1, Short)
        Me.JrBtnNet12.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet12.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet12.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet12.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet12.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet12.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet12.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet12.BotRedondeo = CType(3, Short)
        Me.JrBtnNet12.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet12.Location = New System.Drawing.Point(54, 236)
        Me.JrBtnNet12.Name = "JrBtnNet12"
        Me.JrBtnNet12.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet12.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet12.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet12.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet12.ShapeAlto = CType(60, Short)
        Me.JrBtnNet12.ShapeAncho = CType(180, Short)
        Me.JrBtnNet12.ShapeBorde = CType(1, Short)
        Me.JrBtnNet12.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet12.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet12.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet12.Size = New System.Drawing.Size(152, 30)
        Me.JrBtnNet12.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet12.T3DBisel = CType(10, Short)
        Me.JrBtnNet12.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet12.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet12.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet12.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.TabIndex = 51
        Me.JrBtnNet12.Text = "JrBtnNet12"
        Me.JrBtnNet12.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Left
        Me.JrBtnNet12.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet12.Texto = "Otros Pagos :"
        Me.JrBtnNet12.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet12.TextoFadeX = CType(0, Short)
        Me.JrBtnNet12.TextoFadeY = CType(0, Short)
        Me.JrBtnNet12.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet12.TextoOrwide = CType(0, Short)
        Me.JrBtnNet12.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet12.Value = False
        '
        'TotalCorr
        '
        Me.TotalCorr.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.TotalCorr.BordeEsquinaMixto = True
        Me.TotalCorr.BotonBisel = CType(2, Short)
        Me.TotalCorr.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.TotalCorr.BotonBordeBisel = CType(2, Short)
        Me.TotalCorr.BotonBordeMeseta = CType(1, Short)
        Me.TotalCorr.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalCorr.BotonColor2 = System.Drawing.Color.White
        Me.TotalCorr.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalCorr.BotonColorFondo = System.Drawing.Color.DimGray
        Me.TotalCorr.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.TotalCorr.BotRedondeo = CType(0, Short)
        Me.TotalCorr.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.TotalCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCorr.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.TotalCorr.Location = New System.Drawing.Point(339, 210)
        Me.TotalCorr.Name = "TotalCorr"
        Me.TotalCorr.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalCorr.SelectGrupo = CType(0, Byte)
        Me.TotalCorr.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.TotalCorr.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.TotalCorr.ShapeAlto = CType(60, Short)
        Me.TotalCorr.ShapeAncho = CType(180, Short)
        Me.TotalCorr.ShapeBorde = CType(1, Short)
        Me.TotalCorr.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalCorr.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.TotalCorr.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalCorr.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.TotalCorr.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.TotalCorr.Size = New System.Drawing.Size(140, 28)
        Me.TotalCorr.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.TotalCorr.T3DBisel = CType(10, Short)
        Me.TotalCorr.T3DColorBisel = System.Drawing.Color.White
        Me.TotalCorr.T3DProfSombra = CType(10, Short)
        Me.TotalCorr.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.TotalCorr.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.TotalCorr.TabIndex = 50
        Me.TotalCorr.Text = "JrBtnNet11"
        Me.TotalCorr.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.TotalCorr.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.TotalCorr.Texto = "0"
        Me.TotalCorr.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalCorr.TextoFadeX = CType(0, Short)
        Me.TotalCorr.TextoFadeY = CType(0, Short)
        Me.TotalCorr.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCorr.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.TotalCorr.TextoOrwide = CType(0, Short)
        Me.TotalCorr.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.TotalCorr.Value = False
        '
        'NroCorr
        '
        Me.NroCorr.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.NroCorr.BordeEsquinaMixto = True
        Me.NroCorr.BotonBisel = CType(2, Short)
        Me.NroCorr.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.NroCorr.BotonBordeBisel = CType(2, Short)
        Me.NroCorr.BotonBordeMeseta = CType(1, Short)
        Me.NroCorr.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroCorr.BotonColor2 = System.Drawing.Color.White
        Me.NroCorr.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroCorr.BotonColorFondo = System.Drawing.Color.DimGray
        Me.NroCorr.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.NroCorr.BotRedondeo = CType(0, Short)
        Me.NroCorr.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.NroCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroCorr.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.NroCorr.Location = New System.Drawing.Point(210, 210)
        Me.NroCorr.Name = "NroCorr"
        Me.NroCorr.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NroCorr.SelectGrupo = CType(0, Byte)
        Me.NroCorr.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.NroCorr.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.NroCorr.ShapeAlto = CType(60, Short)
        Me.NroCorr.ShapeAncho = CType(180, Short)
        Me.NroCorr.ShapeBorde = CType(1, Short)
        Me.NroCorr.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroCorr.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.NroCorr.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroCorr.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.NroCorr.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.NroCorr.Size = New System.Drawing.Size(115, 28)
        Me.NroCorr.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.NroCorr.T3DBisel = CType(10, Short)
        Me.NroCorr.T3DColorBisel = System.Drawing.Color.White
        Me.NroCorr.T3DProfSombra = CType(10, Short)
        Me.NroCorr.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.NroCorr.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.NroCorr.TabIndex = 49
        Me.NroCorr.Text = "JrBtnNet10"
        Me.NroCorr.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.NroCorr.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.NroCorr.Texto = "0"
        Me.NroCorr.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroCorr.TextoFadeX = CType(0, Short)
        Me.NroCorr.TextoFadeY = CType(0, Short)
        Me.NroCorr.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroCorr.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.NroCorr.TextoOrwide = CType(0, Short)
        Me.NroCorr.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.NroCorr.Value = False
        '
        'JrBtnNet9
        '
        Me.JrBtnNet9.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet9.BordeEsquinaMixto = True
        Me.JrBtnNet9.BotonBisel = CType(1, Short)
        Me.JrBtnNet9.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet9.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet9.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet9.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet9.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet9.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet9.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet9.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet9.BotRedondeo = CType(3, Short)
        Me.JrBtnNet9.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet9.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet9.Location = New System.Drawing.Point(14, 206)
        Me.JrBtnNet9.Name = "JrBtnNet9"
        Me.JrBtnNet9.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet9.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet9.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet9.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet9.ShapeAlto = CType(60, Short)
        Me.JrBtnNet9.ShapeAncho = CType(180, Short)
        Me.JrBtnNet9.ShapeBorde = CType(1, Short)
        Me.JrBtnNet9.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet9.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet9.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet9.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet9.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet9.Size = New System.Drawing.Size(194, 30)
        Me.JrBtnNet9.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet9.T3DBisel = CType(10, Short)
        Me.JrBtnNet9.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet9.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet9.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet9.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet9.TabIndex = 48
        Me.JrBtnNet9.Text = "JrBtnNet9"
        Me.JrBtnNet9.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Left
        Me.JrBtnNet9.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet9.Texto = "Cuenta Corriente :"
        Me.JrBtnNet9.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet9.TextoFadeX = CType(0, Short)
        Me.JrBtnNet9.TextoFadeY = CType(0, Short)
        Me.JrBtnNet9.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet9.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet9.TextoOrwide = CType(0, Short)
        Me.JrBtnNet9.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet9.Value = False
        '
        'TotalEfect
        '
        Me.TotalEfect.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.TotalEfect.BordeEsquinaMixto = True
        Me.TotalEfect.BotonBisel = CType(2, Short)
        Me.TotalEfect.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.TotalEfect.BotonBordeBisel = CType(2, Short)
        Me.TotalEfect.BotonBordeMeseta = CType(1, Short)
        Me.TotalEfect.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalEfect.BotonColor2 = System.Drawing.Color.White
        Me.TotalEfect.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalEfect.BotonColorFondo = System.Drawing.Color.DimGray
        Me.TotalEfect.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.TotalEfect.BotRedondeo = CType(0, Short)
        Me.TotalEfect.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.TotalEfect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalEfect.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.TotalEfect.Location = New System.Drawing.Point(339, 181)
        Me.TotalEfect.Name = "TotalEfect"
        Me.TotalEfect.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalEfect.SelectGrupo = CType(0, Byte)
        Me.TotalEfect.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.TotalEfect.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.TotalEfect.ShapeAlto = CType(60, Short)
        Me.TotalEfect.ShapeAncho = CType(180, Short)
        Me.TotalEfect.ShapeBorde = CType(1, Short)
        Me.TotalEfect.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalEfect.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.TotalEfect.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalEfect.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.TotalEfect.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.TotalEfect.Size = New System.Drawing.Size(140, 28)
        Me.TotalEfect.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.TotalEfect.T3DBisel = CType(10, Short)
        Me.TotalEfect.T3DColorBisel = System.Drawing.Color.White
        Me.TotalEfect.T3DProfSombra = CType(10, Short)
        Me.TotalEfect.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.TotalEfect.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.TotalEfect.TabIndex = 47
        Me.TotalEfect.Text = "JrBtnNet8"
        Me.TotalEfect.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.TotalEfect.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.TotalEfect.Texto = "0"
        Me.TotalEfect.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalEfect.TextoFadeX = CType(0, Short)
        Me.TotalEfect.TextoFadeY = CType(0, Short)
        Me.TotalEfect.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalEfect.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.TotalEfect.TextoOrwide = CType(0, Short)
        Me.TotalEfect.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.TotalEfect.Value = False
        '
        'NroEfect
        '
        Me.NroEfect.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.NroEfect.BordeEsquinaMixto = True
        Me.NroEfect.BotonBisel = CType(2, Short)
        Me.NroEfect.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.NroEfect.BotonBordeBisel = CType(2, Short)
        Me.NroEfect.BotonBordeMeseta = CType(1, Short)
        Me.NroEfect.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroEfect.BotonColor2 = System.Drawing.Color.White
        Me.NroEfect.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroEfect.BotonColorFondo = System.Drawing.Color.DimGray
        Me.NroEfect.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.NroEfect.BotRedondeo = CType(0, Short)
        Me.NroEfect.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.NroEfect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroEfect.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.NroEfect.Location = New System.Drawing.Point(210, 181)
        Me.NroEfect.Name = "NroEfect"
        Me.NroEfect.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NroEfect.SelectGrupo = CType(0, Byte)
        Me.NroEfect.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.NroEfect.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.NroEfect.ShapeAlto = CType(60, Short)
        Me.NroEfect.ShapeAncho = CType(180, Short)
        Me.NroEfect.ShapeBorde = CType(1, Short)
        Me.NroEfect.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroEfect.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.NroEfect.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroEfect.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.NroEfect.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.NroEfect.Size = New System.Drawing.Size(115, 28)
        Me.NroEfect.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.NroEfect.T3DBisel = CType(10, Short)
        Me.NroEfect.T3DColorBisel = System.Drawing.Color.White
        Me.NroEfect.T3DProfSombra = CType(10, Short)
        Me.NroEfect.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.NroEfect.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.NroEfect.TabIndex = 46
        Me.NroEfect.Text = "JrBtnNet7"
        Me.NroEfect.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.NroEfect.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.NroEfect.Texto = "0"
        Me.NroEfect.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroEfect.TextoFadeX = CType(0, Short)
        Me.NroEfect.TextoFadeY = CType(0, Short)
        Me.NroEfect.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroEfect.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.NroEfect.TextoOrwide = CType(0, Short)
        Me.NroEfect.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.NroEfect.Value = False
        '
        'JrBtnNet6
        '
        Me.JrBtnNet6.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet6.BordeEsquinaMixto = True
        Me.JrBtnNet6.BotonBisel = CType(1, Short)
        Me.JrBtnNet6.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet6.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet6.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet6.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet6.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet6.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet6.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet6.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet6.BotRedondeo = CType(3, Short)
        Me.JrBtnNet6.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet6.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet6.Location = New System.Drawing.Point(36, 178)
        Me.JrBtnNet6.Name = "JrBtnNet6"
        Me.JrBtnNet6.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet6.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet6.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet6.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet6.ShapeAlto = CType(60, Short)
        Me.JrBtnNet6.ShapeAncho = CType(180, Short)
        Me.JrBtnNet6.ShapeBorde = CType(1, Short)
        Me.JrBtnNet6.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet6.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet6.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet6.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet6.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet6.Size = New System.Drawing.Size(170, 30)
        Me.JrBtnNet6.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet6.T3DBisel = CType(10, Short)
        Me.JrBtnNet6.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet6.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet6.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet6.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet6.TabIndex = 45
        Me.JrBtnNet6.Text = "JrBtnNet6"
        Me.JrBtnNet6.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Left
        Me.JrBtnNet6.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet6.Texto = "Pagos Efectivo :"
        Me.JrBtnNet6.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet6.TextoFadeX = CType(0, Short)
        Me.JrBtnNet6.TextoFadeY = CType(0, Short)
        Me.JrBtnNet6.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet6.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet6.TextoOrwide = CType(0, Short)
        Me.JrBtnNet6.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet6.Value = False
        '
        'TotalVentas
        '
        Me.TotalVentas.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.TotalVentas.BordeEsquinaMixto = True
        Me.TotalVentas.BotonBisel = CType(2, Short)
        Me.TotalVentas.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.TotalVentas.BotonBordeBisel = CType(2, Short)
        Me.TotalVentas.BotonBordeMeseta = CType(1, Short)
        Me.TotalVentas.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TotalVentas.BotonColor2 = System.Drawing.Color.White
        Me.TotalVentas.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TotalVentas.BotonColorFondo = System.Drawing.Color.DimGray
        Me.TotalVentas.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.TotalVentas.BotRedondeo = CType(0, Short)
        Me.TotalVentas.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.TotalVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalVentas.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.TotalVentas.Location = New System.Drawing.Point(339, 52)
        Me.TotalVentas.Name = "TotalVentas"
        Me.TotalVentas.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalVentas.SelectGrupo = CType(0, Byte)
        Me.TotalVentas.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.TotalVentas.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.TotalVentas.ShapeAlto = CType(60, Short)
        Me.TotalVentas.ShapeAncho = CType(180, Short)
        Me.TotalVentas.ShapeBorde = CType(1, Short)
        Me.TotalVentas.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalVentas.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.TotalVentas.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalVentas.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.TotalVentas.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.TotalVentas.Size = New System.Drawing.Size(140, 28)
        Me.TotalVentas.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.TotalVentas.T3DBisel = CType(10, Short)
        Me.TotalVentas.T3DColorBisel = System.Drawing.Color.White
        Me.TotalVentas.T3DProfSombra = CType(10, Short)
        Me.TotalVentas.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.TotalVentas.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.TotalVentas.TabIndex = 44
        Me.TotalVentas.Text = "JrBtnNet5"
        Me.TotalVentas.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.TotalVentas.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.TotalVentas.Texto = "0"
        Me.TotalVentas.TextoColor = System.Drawing.Color.Yellow
        Me.TotalVentas.TextoFadeX = CType(0, Short)
        Me.TotalVentas.TextoFadeY = CType(0, Short)
        Me.TotalVentas.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalVentas.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.TotalVentas.TextoOrwide = CType(0, Short)
        Me.TotalVentas.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.TotalVentas.Value = False
        '
        'JrBtnNet4
        '
        Me.JrBtnNet4.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet4.BordeEsquinaMixto = True
        Me.JrBtnNet4.BotonBisel = CType(1, Short)
        Me.JrBtnNet4.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet4.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet4.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet4.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet4.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet4.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet4.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet4.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet4.BotRedondeo = CType(3, Short)
        Me.JrBtnNet4.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet4.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet4.Location = New System.Drawing.Point(332, 10)
        Me.JrBtnNet4.Name = "JrBtnNet4"
        Me.JrBtnNet4.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet4.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet4.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet4.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet4.ShapeAlto = CType(60, Short)
        Me.JrBtnNet4.ShapeAncho = CType(180, Short)
        Me.JrBtnNet4.ShapeBorde = CType(1, Short)
        Me.JrBtnNet4.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet4.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet4.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet4.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet4.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet4.Size = New System.Drawing.Size(154, 30)
        Me.JrBtnNet4.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet4.T3DBisel = CType(10, Short)
        Me.JrBtnNet4.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet4.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet4.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet4.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet4.TabIndex = 43
        Me.JrBtnNet4.Text = "JrBtnNet4"
        Me.JrBtnNet4.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.JrBtnNet4.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet4.Texto = "$"
        Me.JrBtnNet4.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet4.TextoFadeX = CType(0, Short)
        Me.JrBtnNet4.TextoFadeY = CType(0, Short)
        Me.JrBtnNet4.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet4.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet4.TextoOrwide = CType(0, Short)
        Me.JrBtnNet4.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet4.Value = False
        '
        'JrBtnNet3
        '
        Me.JrBtnNet3.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet3.BordeEsquinaMixto = True
        Me.JrBtnNet3.BotonBisel = CType(1, Short)
        Me.JrBtnNet3.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet3.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet3.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet3.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet3.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet3.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet3.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet3.BotRedondeo = CType(3, Short)
        Me.JrBtnNet3.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet3.Location = New System.Drawing.Point(191, 10)
        Me.JrBtnNet3.Name = "JrBtnNet3"
        Me.JrBtnNet3.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet3.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet3.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet3.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet3.ShapeAlto = CType(60, Short)
        Me.JrBtnNet3.ShapeAncho = CType(180, Short)
        Me.JrBtnNet3.ShapeBorde = CType(1, Short)
        Me.JrBtnNet3.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet3.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet3.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet3.Size = New System.Drawing.Size(154, 30)
        Me.JrBtnNet3.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet3.T3DBisel = CType(10, Short)
        Me.JrBtnNet3.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet3.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet3.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet3.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.TabIndex = 42
        Me.JrBtnNet3.Text = "JrBtnNet3"
        Me.JrBtnNet3.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.JrBtnNet3.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet3.Texto = "Cantidad"
        Me.JrBtnNet3.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet3.TextoFadeX = CType(0, Short)
        Me.JrBtnNet3.TextoFadeY = CType(0, Short)
        Me.JrBtnNet3.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet3.TextoOrwide = CType(0, Short)
        Me.JrBtnNet3.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet3.Value = False
        '
        'OperacionesVentas
        '
        Me.OperacionesVentas.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.OperacionesVentas.BordeEsquinaMixto = True
        Me.OperacionesVentas.BotonBisel = CType(2, Short)
        Me.OperacionesVentas.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.OperacionesVentas.BotonBordeBisel = CType(2, Short)
        Me.OperacionesVentas.BotonBordeMeseta = CType(1, Short)
        Me.OperacionesVentas.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OperacionesVentas.BotonColor2 = System.Drawing.Color.White
        Me.OperacionesVentas.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OperacionesVentas.BotonColorFondo = System.Drawing.Color.DimGray
        Me.OperacionesVentas.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.OperacionesVentas.BotRedondeo = CType(0, Short)
        Me.OperacionesVentas.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.OperacionesVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OperacionesVentas.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.OperacionesVentas.Location = New System.Drawing.Point(210, 52)
        Me.OperacionesVentas.Name = "OperacionesVentas"
        Me.OperacionesVentas.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OperacionesVentas.SelectGrupo = CType(0, Byte)
        Me.OperacionesVentas.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.OperacionesVentas.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.OperacionesVentas.ShapeAlto = CType(60, Short)
        Me.OperacionesVentas.ShapeAncho = CType(180, Short)
        Me.OperacionesVentas.ShapeBorde = CType(1, Short)
        Me.OperacionesVentas.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OperacionesVentas.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.OperacionesVentas.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.OperacionesVentas.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.OperacionesVentas.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.OperacionesVentas.Size = New System.Drawing.Size(115, 28)
        Me.OperacionesVentas.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.OperacionesVentas.T3DBisel = CType(10, Short)
        Me.OperacionesVentas.T3DColorBisel = System.Drawing.Color.White
        Me.OperacionesVentas.T3DProfSombra = CType(10, Short)
        Me.OperacionesVentas.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.OperacionesVentas.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.OperacionesVentas.TabIndex = 41
        Me.OperacionesVentas.Text = "JrBtnNet2"
        Me.OperacionesVentas.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.OperacionesVentas.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.OperacionesVentas.Texto = "0"
        Me.OperacionesVentas.TextoColor = System.Drawing.Color.Yellow
        Me.OperacionesVentas.TextoFadeX = CType(0, Short)
        Me.OperacionesVentas.TextoFadeY = CType(0, Short)
        Me.OperacionesVentas.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OperacionesVentas.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.OperacionesVentas.TextoOrwide = CType(0, Short)
        Me.OperacionesVentas.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.OperacionesVentas.Value = False
        '
        'JrBtnNet1
        '
        Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet1.BordeEsquinaMixto = True
        Me.JrBtnNet1.BotonBisel = CType(1, Short)
        Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet1.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet1.BotRedondeo = CType(3, Short)
        Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet1.Location = New System.Drawing.Point(10, 49)
        Me.JrBtnNet1.Name = "JrBtnNet1"
        Me.JrBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet1.ShapeAlto = CType(60, Short)
        Me.JrBtnNet1.ShapeAncho = CType(180, Short)
        Me.JrBtnNet1.ShapeBorde = CType(1, Short)
        Me.JrBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet1.Size = New System.Drawing.Size(196, 30)
        Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet1.T3DBisel = CType(10, Short)
        Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet1.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.TabIndex = 40
        Me.JrBtnNet1.Text = "JrBtnNet1"
        Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Left
        Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet1.Texto = "Sub Total Ventas :"
        Me.JrBtnNet1.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet1.TextoFadeX = CType(0, Short)
        Me.JrBtnNet1.TextoFadeY = CType(0, Short)
        Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet1.TextoOrwide = CType(0, Short)
        Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet1.Value = False
        '
        'JrBtnNet20
        '
        Me.JrBtnNet20.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP3D
        Me.JrBtnNet20.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BordeEsquinaMixto = True
        Me.JrBtnNet20.BotonBisel = CType(1, Short)
        Me.JrBtnNet20.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet20.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet20.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet20.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet20.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet20.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdWE
        Me.JrBtnNet20.BotRedondeo = CType(0, Short)
        Me.JrBtnNet20.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet20.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawNone
        Me.JrBtnNet20.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet20.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet20.Name = "JrBtnNet20"
        Me.JrBtnNet20.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet20.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet20.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet20.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet20.ShapeAlto = CType(60, Short)
        Me.JrBtnNet20.ShapeAncho = CType(180, Short)
        Me.JrBtnNet20.ShapeBorde = CType(1, Short)
        Me.JrBtnNet20.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet20.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet20.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet20.Size = New System.Drawing.Size(1008, 36)
        Me.JrBtnNet20.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet20.T3DBisel = CType(10, Short)
        Me.JrBtnNet20.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet20.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet20.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet20.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.TabIndex = 81
        Me.JrBtnNet20.Text = "JrBtnNet20"
        Me.JrBtnNet20.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.JrBtnNet20.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet20.Texto = "Informe de Ventas"
        Me.JrBtnNet20.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet20.TextoFadeX = CType(0, Short)
        Me.JrBtnNet20.TextoFadeY = CType(0, Short)
        Me.JrBtnNet20.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet20.TextoOrwide = CType(0, Short)
        Me.JrBtnNet20.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet20.Value = False
        '
        'JrBtnNet16
        '
        Me.JrBtnNet16.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.JrBtnNet16.BordeEsquinaMixto = True
        Me.JrBtnNet16.BotonBisel = CType(1, Short)
        Me.JrBtnNet16.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderLinea
        Me.JrBtnNet16.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet16.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet16.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet16.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet16.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet16.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet16.BotRedondeo = CType(0, Short)
        Me.JrBtnNet16.Controls.Add(Me.Button9)
        Me.JrBtnNet16.Controls.Add(Me.TotalCC)
        Me.JrBtnNet16.Controls.Add(Me.JrBtnNet31)
        Me.JrBtnNet16.Controls.Add(Me.JrBtnNet32)
        Me.JrBtnNet16.Controls.Add(Me.NroCC)
        Me.JrBtnNet16.Controls.Add(Me.JrBtnNet34)
        Me.JrBtnNet16.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet16.Location = New System.Drawing.Point(349, 347)
        Me.JrBtnNet16.Name = "JrBtnNet16"
        Me.JrBtnNet16.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet16.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet16.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet16.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet16.ShapeAlto = CType(60, Short)
        Me.JrBtnNet16.ShapeAncho = CType(180, Short)
        Me.JrBtnNet16.ShapeBorde = CType(1, Short)
        Me.JrBtnNet16.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet16.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet16.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet16.Size = New System.Drawing.Size(650, 93)
        Me.JrBtnNet16.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet16.T3DBisel = CType(20, Short)
        Me.JrBtnNet16.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet16.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet16.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet16.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.TabIndex = 83
        Me.JrBtnNet16.Text = "JrBtnNet16"
        Me.JrBtnNet16.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Center
        Me.JrBtnNet16.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Top
        Me.JrBtnNet16.Texto = "Clientes"
        Me.JrBtnNet16.TextoColor = System.Drawing.Color.Black
        Me.JrBtnNet16.TextoFadeX = CType(0, Short)
        Me.JrBtnNet16.TextoFadeY = CType(0, Short)
        Me.JrBtnNet16.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet16.TextoOrwide = CType(0, Short)
        Me.JrBtnNet16.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.JrBtnNet16.Value = False
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Image = My.Resources.Resources.lupadinero
        Me.Button9.Location = New System.Drawing.Point(488, 34)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(141, 45)
        Me.Button9.TabIndex = 189
        Me.Button9.Text = "Ver Detalle"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'TotalCC
        '
        Me.TotalCC.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.TotalCC.BordeEsquinaMixto = True
        Me.TotalCC.BotonBisel = CType(2, Short)
        Me.TotalCC.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.TotalCC.BotonBordeBisel = CType(2, Short)
        Me.TotalCC.BotonBordeMeseta = CType(1, Short)
        Me.TotalCC.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalCC.BotonColor2 = System.Drawing.Color.White
        Me.TotalCC.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalCC.BotonColorFondo = System.Drawing.Color.DimGray
        Me.TotalCC.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.TotalCC.BotRedondeo = CType(0, Short)
        Me.TotalCC.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.TotalCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCC.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.TotalCC.Location = New System.Drawing.Point(339, 52)
        Me.TotalCC.Name = "TotalCC"
        Me.TotalCC.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalCC.SelectGrupo = CType(0, Byte)
        Me.TotalCC.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.TotalCC.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.TotalCC.ShapeAlto = CType(60, Short)
        Me.TotalCC.ShapeAncho = CType(180, Short)
        Me.TotalCC.ShapeBorde = CType(1, Short)
        Me.TotalCC.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalCC.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.TotalCC.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalCC.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.TotalCC.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.TotalCC.Size = New System.Drawing.Size(140, 28)
        Me.TotalCC.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.TotalCC.T3DBisel = CType(10, Short)
        Me.TotalCC.T3DColorBisel = System.Drawing.Color.White
        Me.TotalCC.T3DProfSombra = CType(10, Short)
        Me.TotalCC.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.TotalCC.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.TotalCC.TabIndex = 44
        Me.TotalCC.Text = "JrBtnNet30"
        Me.TotalCC.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.TotalCC.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.TotalCC.Texto = "0"
        Me.TotalCC.TextoColor = System.Drawing.Color.Yellow
        Me.TotalCC.TextoFadeX = CType(0, Short)
        Me.TotalCC.TextoFadeY = CType(0, Short)
        Me.TotalCC.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCC.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.TotalCC.TextoOrwide = CType(0, Short)
        Me.TotalCC.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.TotalCC.Value = False
        '
        'JrBtnNet31
        '
        Me.JrBtnNet31.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet31.BordeEsquinaMixto = True
        Me.JrBtnNet31.BotonBisel = CType(1, Short)
        Me.JrBtnNet31.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet31.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet31.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet31.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet31.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet31.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet31.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet31.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet31.BotRedondeo = CType(3, Short)
        Me.JrBtnNet31.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet31.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet31.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet31.Location = New System.Drawing.Point(332, 10)
        Me.JrBtnNet31.Name = "JrBtnNet31"
        Me.JrBtnNet31.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet31.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet31.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet31.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet31.ShapeAlto = CType(60, Short)
        Me.JrBtnNet31.ShapeAncho = CType(180, Short)
        Me.JrBtnNet31.ShapeBorde = CType(1, Short)
        Me.JrBtnNet31.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet31.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet31.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet31.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet31.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet31.Size = New System.Drawing.Size(154, 30)
        Me.JrBtnNet31.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet31.T3DBisel = CType(10, Short)
        Me.JrBtnNet31.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet31.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet31.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet31.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet31.TabIndex = 43
        Me.JrBtnNet31.Text = "JrBtnNet31"
        Me.JrBtnNet31.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.JrBtnNet31.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet31.Texto = "$"
        Me.JrBtnNet31.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet31.TextoFadeX = CType(0, Short)
        Me.JrBtnNet31.TextoFadeY = CType(0, Short)
        Me.JrBtnNet31.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet31.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet31.TextoOrwide = CType(0, Short)
        Me.JrBtnNet31.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet31.Value = False
        '
        'JrBtnNet32
        '
        Me.JrBtnNet32.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet32.BordeEsquinaMixto = True
        Me.JrBtnNet32.BotonBisel = CType(1, Short)
        Me.JrBtnNet32.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet32.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet32.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet32.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet32.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet32.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet32.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet32.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet32.BotRedondeo = CType(3, Short)
        Me.JrBtnNet32.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet32.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet32.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet32.Location = New System.Drawing.Point(191, 10)
        Me.JrBtnNet32.Name = "JrBtnNet32"
        Me.JrBtnNet32.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet32.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet32.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet32.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet32.ShapeAlto = CType(60, Short)
        Me.JrBtnNet32.ShapeAncho = CType(180, Short)
        Me.JrBtnNet32.ShapeBorde = CType(1, Short)
        Me.JrBtnNet32.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet32.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet32.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet32.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet32.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet32.Size = New System.Drawing.Size(154, 30)
        Me.JrBtnNet32.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet32.T3DBisel = CType(10, Short)
        Me.JrBtnNet32.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet32.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet32.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet32.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet32.TabIndex = 42
        Me.JrBtnNet32.Text = "JrBtnNet32"
        Me.JrBtnNet32.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.JrBtnNet32.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet32.Texto = "Cantidad"
        Me.JrBtnNet32.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet32.TextoFadeX = CType(0, Short)
        Me.JrBtnNet32.TextoFadeY = CType(0, Short)
        Me.JrBtnNet32.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet32.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet32.TextoOrwide = CType(0, Short)
        Me.JrBtnNet32.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet32.Value = False
        '
        'NroCC
        '
        Me.NroCC.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP
        Me.NroCC.BordeEsquinaMixto = True
        Me.NroCC.BotonBisel = CType(2, Short)
        Me.NroCC.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderPuntos
        Me.NroCC.BotonBordeBisel = CType(2, Short)
        Me.NroCC.BotonBordeMeseta = CType(1, Short)
        Me.NroCC.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroCC.BotonColor2 = System.Drawing.Color.White
        Me.NroCC.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroCC.BotonColorFondo = System.Drawing.Color.DimGray
        Me.NroCC.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.NroCC.BotRedondeo = CType(0, Short)
        Me.NroCC.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.NroCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroCC.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.NroCC.Location = New System.Drawing.Point(210, 52)
        Me.NroCC.Name = "NroCC"
        Me.NroCC.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NroCC.SelectGrupo = CType(0, Byte)
        Me.NroCC.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.NroCC.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.NroCC.ShapeAlto = CType(60, Short)
        Me.NroCC.ShapeAncho = CType(180, Short)
        Me.NroCC.ShapeBorde = CType(1, Short)
        Me.NroCC.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroCC.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.NroCC.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NroCC.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.NroCC.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.NroCC.Size = New System.Drawing.Size(115, 28)
        Me.NroCC.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dnone
        Me.NroCC.T3DBisel = CType(10, Short)
        Me.NroCC.T3DColorBisel = System.Drawing.Color.White
        Me.NroCC.T3DProfSombra = CType(10, Short)
        Me.NroCC.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.NroCC.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.NroCC.TabIndex = 41
        Me.NroCC.Text = "JrBtnNet33"
        Me.NroCC.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.NroCC.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.NroCC.Texto = "0"
        Me.NroCC.TextoColor = System.Drawing.Color.Yellow
        Me.NroCC.TextoFadeX = CType(0, Short)
        Me.NroCC.TextoFadeY = CType(0, Short)
        Me.NroCC.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroCC.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.NroCC.TextoOrwide = CType(0, Short)
        Me.NroCC.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnNone
        Me.NroCC.Value = False
        '
        'JrBtnNet34
        '
        Me.JrBtnNet34.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnWin
        Me.JrBtnNet34.BordeEsquinaMixto = True
        Me.JrBtnNet34.BotonBisel = CType(1, Short)
        Me.JrBtnNet34.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet34.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet34.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet34.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet34.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet34.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet34.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet34.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdNS
        Me.JrBtnNet34.BotRedondeo = CType(3, Short)
        Me.JrBtnNet34.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawXP
        Me.JrBtnNet34.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet34.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet34.Location = New System.Drawing.Point(36, 49)
        Me.JrBtnNet34.Name = "JrBtnNet34"
        Me.JrBtnNet34.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet34.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet34.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet34.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet34.ShapeAlto = CType(60, Short)
        Me.JrBtnNet34.ShapeAncho = CType(180, Short)
        Me.JrBtnNet34.ShapeBorde = CType(1, Short)
        Me.JrBtnNet34.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet34.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet34.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet34.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet34.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet34.Size = New System.Drawing.Size(170, 30)
        Me.JrBtnNet34.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet34.T3DBisel = CType(10, Short)
        Me.JrBtnNet34.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet34.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet34.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet34.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet34.TabIndex = 40
        Me.JrBtnNet34.Text = "JrBtnNet34"
        Me.JrBtnNet34.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Left
        Me.JrBtnNet34.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet34.Texto = "Pagos de C.C. :"
        Me.JrBtnNet34.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet34.TextoFadeX = CType(0, Short)
        Me.JrBtnNet34.TextoFadeY = CType(0, Short)
        Me.JrBtnNet34.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet34.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet34.TextoOrwide = CType(0, Short)
        Me.JrBtnNet34.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet34.Value = False
        '
        'JrBtnNet18
        '
        Me.JrBtnNet18.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.btnXP3D
        Me.JrBtnNet18.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BordeEsquinaMixto = True
        Me.JrBtnNet18.BotonBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BorderNinguno
        Me.JrBtnNet18.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet18.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet18.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet18.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet18.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonGradiente = JRBtnNets.JRBtnNet.Fade.gdWE
        Me.JrBtnNet18.BotRedondeo = CType(0, Short)
        Me.JrBtnNet18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet18.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawNone
        Me.JrBtnNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.Función = JRBtnNets.JRBtnNet.FuncConstants.btnCmd
        Me.JrBtnNet18.Location = New System.Drawing.Point(0, 450)
        Me.JrBtnNet18.Name = "JrBtnNet18"
        Me.JrBtnNet18.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet18.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet18.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.alignShapeX_Right
        Me.JrBtnNet18.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.alignShapeY_Bottom
        Me.JrBtnNet18.ShapeAlto = CType(60, Short)
        Me.JrBtnNet18.ShapeAncho = CType(180, Short)
        Me.JrBtnNet18.ShapeBorde = CType(1, Short)
        Me.JrBtnNet18.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.ramBordeCurvoEst3
        Me.JrBtnNet18.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.ramFondTriangle
        Me.JrBtnNet18.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.btnShape3D
        Me.JrBtnNet18.Size = New System.Drawing.Size(1008, 41)
        Me.JrBtnNet18.T3D = JRBtnNets.JRBtnNet.TextConstants.btnTxt3Dpr1
        Me.JrBtnNet18.T3DBisel = CType(10, Short)
        Me.JrBtnNet18.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet18.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet18.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet18.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.TabIndex = 124
        Me.JrBtnNet18.Text = "JrBtnNet18"
        Me.JrBtnNet18.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.btnText_Right
        Me.JrBtnNet18.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.btnText_Bottom
        Me.JrBtnNet18.Texto = ""
        Me.JrBtnNet18.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet18.TextoFadeX = CType(0, Short)
        Me.JrBtnNet18.TextoFadeY = CType(0, Short)
        Me.JrBtnNet18.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.btnTextArrPRC
        Me.JrBtnNet18.TextoOrwide = CType(0, Short)
        Me.JrBtnNet18.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.btnDownUp
        Me.JrBtnNet18.Value = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Cajas)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(67, 162)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(176, 44)
        Me.GroupBox9.TabIndex = 169
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Filtrar por Nro de Caja"
        '
        'Cajas
        '
        Me.Cajas.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cajas.FormattingEnabled = True
        Me.Cajas.Location = New System.Drawing.Point(50, 18)
        Me.Cajas.Name = "Cajas"
        Me.Cajas.Size = New System.Drawing.Size(86, 24)
        Me.Cajas.TabIndex = 5
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Clientes)
        Me.GroupBox8.Controls.Add(Me.Button2)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(67, 256)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(176, 48)
        Me.GroupBox8.TabIndex = 168
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Filtrar por Cliente"
        '
        'Clientes
        '
        Me.Clientes.Location = New System.Drawing.Point(29, 18)
        Me.Clientes.Name = "Clientes"
        Me.Clientes.Size = New System.Drawing.Size(79, 22)
        Me.Clientes.TabIndex = 3
        Me.Clientes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(115, 17)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 25)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "?"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Vendedores)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(67, 206)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(176, 49)
        Me.GroupBox4.TabIndex = 170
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
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(109, 17)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(29, 25)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "?"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Dia)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Mes)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Año)
        Me.GroupBox1.Controls.Add(Me.diario)
        Me.GroupBox1.Controls.Add(Me.mensual)
        Me.GroupBox1.Controls.Add(Me.anual)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(303, 98)
        Me.GroupBox1.TabIndex = 172
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Período"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(117, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 20)
        Me.Label3.TabIndex = 170
        Me.Label3.Text = "Día :"
        '
        'Dia
        '
        Me.Dia.CustomFormat = " dd MMM y"
        Me.Dia.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dia.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dia.Location = New System.Drawing.Point(172, 70)
        Me.Dia.Name = "Dia"
        Me.Dia.Size = New System.Drawing.Size(122, 26)
        Me.Dia.TabIndex = 169
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(117, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 20)
        Me.Label2.TabIndex = 168
        Me.Label2.Text = "Mes :"
        '
        'Mes
        '
        Me.Mes.CustomFormat = "  MMM y"
        Me.Mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mes.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Mes.Location = New System.Drawing.Point(172, 43)
        Me.Mes.Name = "Mes"
        Me.Mes.ShowUpDown = True
        Me.Mes.Size = New System.Drawing.Size(122, 26)
        Me.Mes.TabIndex = 167
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(115, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 20)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "Año :"
        '
        'Año
        '
        Me.Año.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Año.CustomFormat = "      yyyy"
        Me.Año.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Año.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Año.Location = New System.Drawing.Point(172, 17)
        Me.Año.Name = "Año"
        Me.Año.ShowUpDown = True
        Me.Año.Size = New System.Drawing.Size(122, 26)
        Me.Año.TabIndex = 165
        '
        'diario
        '
        Me.diario.AutoSize = True
        Me.diario.Checked = True
        Me.diario.Location = New System.Drawing.Point(18, 75)
        Me.diario.Name = "diario"
        Me.diario.Size = New System.Drawing.Size(68, 20)
        Me.diario.TabIndex = 161
        Me.diario.TabStop = True
        Me.diario.Text = "Diario"
        Me.diario.UseVisualStyleBackColor = True
        '
        'mensual
        '
        Me.mensual.AutoSize = True
        Me.mensual.Location = New System.Drawing.Point(18, 49)
        Me.mensual.Name = "mensual"
        Me.mensual.Size = New System.Drawing.Size(84, 20)
        Me.mensual.TabIndex = 160
        Me.mensual.Text = "Mensual"
        Me.mensual.UseVisualStyleBackColor = True
        '
        'anual
        '
        Me.anual.AutoSize = True
        Me.anual.Location = New System.Drawing.Point(18, 22)
        Me.anual.Name = "anual"
        Me.anual.Size = New System.Drawing.Size(65, 20)
        Me.anual.TabIndex = 159
        Me.anual.Text = "Anual"
        Me.anual.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.ShowHelp = True
        Me.PrintDialog1.UseEXDialog = True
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
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = My.Resources.Resources.preview2
        Me.Button8.Location = New System.Drawing.Point(155, 310)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(176, 45)
        Me.Button8.TabIndex = 185
        Me.Button8.Text = "Vista Previa"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = My.Resources.Resources.print24
        Me.Button6.Location = New System.Drawing.Point(155, 356)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(176, 39)
        Me.Button6.TabIndex = 167
        Me.Button6.Text = "Imprimir"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.exit2
        Me.Button1.Location = New System.Drawing.Point(155, 397)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(176, 43)
        Me.Button1.TabIndex = 166
        Me.Button1.Text = "Salir"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources.cancelfilter23w
        Me.Button4.Location = New System.Drawing.Point(12, 387)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(137, 53)
        Me.Button4.TabIndex = 165
        Me.Button4.Text = "Cancelar Filtros"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Coral
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Image = My.Resources.Resources.filter24
        Me.Button3.Location = New System.Drawing.Point(12, 310)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(137, 73)
        Me.Button3.TabIndex = 164
        Me.Button3.Text = "Filtrar / Calcular"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'InformeDeVentas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 491)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.JrBtnNet18)
        Me.Controls.Add(Me.JrBtnNet16)
        Me.Controls.Add(Me.JrBtnNet20)
        Me.Controls.Add(Me.JrBtnNet19)
        Me.Name = "InformeDeVentas"
        Me.Text = "Informe de Ventas"
        Me.JrBtnNet19.ResumeLayout(False)
        Me.JrBtnNet16.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
