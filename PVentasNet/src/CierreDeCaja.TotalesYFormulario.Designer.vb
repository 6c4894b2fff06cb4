Partial Class CierreDeCaja
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CierreDeCaja))
        Me.JrBtnNet46.Texto = "0"
        Me.JrBtnNet46.TextoColor = System.Drawing.Color.Black
        Me.JrBtnNet46.TextoFadeX = CType(0,Short)
        Me.JrBtnNet46.TextoFadeY = CType(0,Short)
        Me.JrBtnNet46.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet46.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.tipoNormal
        Me.JrBtnNet46.TextoOrwide = CType(0,Short)
        Me.JrBtnNet46.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.CallUserOption
        Me.JrBtnNet46.Value = false
        Me.JrBtnNet47.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Oval
        Me.JrBtnNet47.BordeEsquinaMixto = true
        Me.JrBtnNet47.BotonBisel = CType(1,Short)
        Me.JrBtnNet47.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.none
        Me.JrBtnNet47.BotonBordeBisel = CType(0,Short)
        Me.JrBtnNet47.BotonBordeMeseta = CType(0,Short)
        Me.JrBtnNet47.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.JrBtnNet47.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet47.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.JrBtnNet47.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet47.BotonGradiente = JRBtnNets.JRBtnNet.Fade.toTopBottomBlueReturnInverted
        Me.JrBtnNet47.BotRedondeo = CType(3,Short)
        Me.JrBtnNet47.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Both
        Me.JrBtnNet47.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet47.Función = JRBtnNets.JRBtnNet.FuncConstants.None
        Me.JrBtnNet47.Location = New System.Drawing.Point(617, 301)
        Me.JrBtnNet47.Name = "JrBtnNet47"
        Me.JrBtnNet47.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.JrBtnNet47.SelectGrupo = CType(0,Byte)
        Me.JrBtnNet47.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.vbCenter
        Me.JrBtnNet47.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.vbMiddle
        Me.JrBtnNet47.ShapeAlto = CType(60,Short)
        Me.JrBtnNet47.ShapeAncho = CType(180,Short)
        Me.JrBtnNet47.ShapeBorde = CType(1,Short)
        Me.JrBtnNet47.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JrBtnNet47.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSolido
        Me.JrBtnNet47.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JrBtnNet47.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DottedDiamond
        Me.JrBtnNet47.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.None
        Me.JrBtnNet47.Size = New System.Drawing.Size(115, 30)
        Me.JrBtnNet47.T3D = JRBtnNets.JRBtnNet.TextConstants.ColoresSombra
        Me.JrBtnNet47.T3DBisel = CType(10,Short)
        Me.JrBtnNet47.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet47.T3DProfSombra = CType(6,Short)
        Me.JrBtnNet47.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.JrBtnNet47.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet47.TabIndex = 273
        Me.JrBtnNet47.Text = "JrBtnNet47"
        Me.JrBtnNet47.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.vbLeft
        Me.JrBtnNet47.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.vbMiddle
        Me.JrBtnNet47.Texto = "Total :"
        Me.JrBtnNet47.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.JrBtnNet47.TextoFadeX = CType(0,Short)
        Me.JrBtnNet47.TextoFadeY = CType(0,Short)
        Me.JrBtnNet47.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet47.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.tipoNormal
        Me.JrBtnNet47.TextoOrwide = CType(0,Short)
        Me.JrBtnNet47.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.None
        Me.JrBtnNet47.Value = false
        Me.JrBtnNet48.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Rectangular
        Me.JrBtnNet48.BordeEsquinaMixto = true
        Me.JrBtnNet48.BotonBisel = CType(2,Short)
        Me.JrBtnNet48.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BordeExterior
        Me.JrBtnNet48.BotonBordeBisel = CType(2,Short)
        Me.JrBtnNet48.BotonBordeMeseta = CType(1,Short)
        Me.JrBtnNet48.BotonColor1 = System.Drawing.Color.Red
        Me.JrBtnNet48.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet48.BotonColor3 = System.Drawing.Color.Red
        Me.JrBtnNet48.BotonColorFondo = System.Drawing.Color.Red
        Me.JrBtnNet48.BotonGradiente = JRBtnNets.JRBtnNet.Fade.toTopBottomBlueReturnInverted
        Me.JrBtnNet48.BotRedondeo = CType(0,Short)
        Me.JrBtnNet48.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Both
        Me.JrBtnNet48.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet48.Función = JRBtnNets.JRBtnNet.FuncConstants.None
        Me.JrBtnNet48.Location = New System.Drawing.Point(858, 301)
        Me.JrBtnNet48.Name = "JrBtnNet48"
        Me.JrBtnNet48.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.JrBtnNet48.SelectGrupo = CType(0,Byte)
        Me.JrBtnNet48.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.vbCenter
        Me.JrBtnNet48.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.vbMiddle
        Me.JrBtnNet48.ShapeAlto = CType(60,Short)
        Me.JrBtnNet48.ShapeAncho = CType(180,Short)
        Me.JrBtnNet48.ShapeBorde = CType(1,Short)
        Me.JrBtnNet48.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JrBtnNet48.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSolido
        Me.JrBtnNet48.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JrBtnNet48.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DottedDiamond
        Me.JrBtnNet48.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.None
        Me.JrBtnNet48.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet48.T3D = JRBtnNets.JRBtnNet.TextConstants.None
        Me.JrBtnNet48.T3DBisel = CType(10,Short)
        Me.JrBtnNet48.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet48.T3DProfSombra = CType(10,Short)
        Me.JrBtnNet48.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet48.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet48.TabIndex = 272
        Me.JrBtnNet48.Text = "JrBtnNet48"
        Me.JrBtnNet48.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.vbCenter
        Me.JrBtnNet48.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.vbMiddle
        Me.JrBtnNet48.Texto = "0"
        Me.JrBtnNet48.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet48.TextoFadeX = CType(0,Short)
        Me.JrBtnNet48.TextoFadeY = CType(0,Short)
        Me.JrBtnNet48.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet48.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.tipoNormal
        Me.JrBtnNet48.TextoOrwide = CType(0,Short)
        Me.JrBtnNet48.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.CallUserOption
        Me.JrBtnNet48.Value = false
        Me.JrBtnNet49.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Oval
        Me.JrBtnNet49.BordeEsquinaMixto = true
        Me.JrBtnNet49.BotonBisel = CType(1,Short)
        Me.JrBtnNet49.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.none
        Me.JrBtnNet49.BotonBordeBisel = CType(0,Short)
        Me.JrBtnNet49.BotonBordeMeseta = CType(0,Short)
        Me.JrBtnNet49.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.JrBtnNet49.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet49.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.JrBtnNet49.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet49.BotonGradiente = JRBtnNets.JRBtnNet.Fade.toTopBottomBlueReturnInverted
        Me.JrBtnNet49.BotRedondeo = CType(3,Short)
        Me.JrBtnNet49.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Both
        Me.JrBtnNet49.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet49.Función = JRBtnNets.JRBtnNet.FuncConstants.None
        Me.JrBtnNet49.Location = New System.Drawing.Point(220, 464)
        Me.JrBtnNet49.Name = "JrBtnNet49"
        Me.JrBtnNet49.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.JrBtnNet49.SelectGrupo = CType(0,Byte)
        Me.JrBtnNet49.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.vbCenter
        Me.JrBtnNet49.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.vbMiddle
        Me.JrBtnNet49.ShapeAlto = CType(60,Short)
        Me.JrBtnNet49.ShapeAncho = CType(180,Short)
        Me.JrBtnNet49.ShapeBorde = CType(1,Short)
        Me.JrBtnNet49.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JrBtnNet49.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSolido
        Me.JrBtnNet49.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JrBtnNet49.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DottedDiamond
        Me.JrBtnNet49.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.None
        Me.JrBtnNet49.Size = New System.Drawing.Size(93, 30)
        Me.JrBtnNet49.T3D = JRBtnNets.JRBtnNet.TextConstants.ColoresSombra
        Me.JrBtnNet49.T3DBisel = CType(10,Short)
        Me.JrBtnNet49.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet49.T3DProfSombra = CType(6,Short)
        Me.JrBtnNet49.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.JrBtnNet49.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet49.TabIndex = 277
        Me.JrBtnNet49.Text = "JrBtnNet49"
        Me.JrBtnNet49.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.vbLeft
        Me.JrBtnNet49.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.vbMiddle
        Me.JrBtnNet49.Texto = "Total :"
        Me.JrBtnNet49.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.JrBtnNet49.TextoFadeX = CType(0,Short)
        Me.JrBtnNet49.TextoFadeY = CType(0,Short)
        Me.JrBtnNet49.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet49.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.tipoNormal
        Me.JrBtnNet49.TextoOrwide = CType(0,Short)
        Me.JrBtnNet49.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.None
        Me.JrBtnNet49.Value = false
        Me.JrBtnNet50.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Rectangular
        Me.JrBtnNet50.BordeEsquinaMixto = true
        Me.JrBtnNet50.BotonBisel = CType(2,Short)
        Me.JrBtnNet50.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BordeExterior
        Me.JrBtnNet50.BotonBordeBisel = CType(2,Short)
        Me.JrBtnNet50.BotonBordeMeseta = CType(1,Short)
        Me.JrBtnNet50.BotonColor1 = System.Drawing.Color.Red
        Me.JrBtnNet50.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet50.BotonColor3 = System.Drawing.Color.Red
        Me.JrBtnNet50.BotonColorFondo = System.Drawing.Color.Red
        Me.JrBtnNet50.BotonGradiente = JRBtnNets.JRBtnNet.Fade.toTopBottomBlueReturnInverted
        Me.JrBtnNet50.BotRedondeo = CType(0,Short)
        Me.JrBtnNet50.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Both
        Me.JrBtnNet50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet50.Función = JRBtnNets.JRBtnNet.FuncConstants.None
        Me.JrBtnNet50.Location = New System.Drawing.Point(349, 466)
        Me.JrBtnNet50.Name = "JrBtnNet50"
        Me.JrBtnNet50.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.JrBtnNet50.SelectGrupo = CType(0,Byte)
        Me.JrBtnNet50.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.vbCenter
        Me.JrBtnNet50.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.vbMiddle
        Me.JrBtnNet50.ShapeAlto = CType(60,Short)
        Me.JrBtnNet50.ShapeAncho = CType(180,Short)
        Me.JrBtnNet50.ShapeBorde = CType(1,Short)
        Me.JrBtnNet50.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JrBtnNet50.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSolido
        Me.JrBtnNet50.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JrBtnNet50.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DottedDiamond
        Me.JrBtnNet50.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.None
        Me.JrBtnNet50.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet50.T3D = JRBtnNets.JRBtnNet.TextConstants.None
        Me.JrBtnNet50.T3DBisel = CType(10,Short)
        Me.JrBtnNet50.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet50.T3DProfSombra = CType(10,Short)
        Me.JrBtnNet50.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet50.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet50.TabIndex = 276
        Me.JrBtnNet50.Text = "JrBtnNet50"
        Me.JrBtnNet50.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.vbCenter
        Me.JrBtnNet50.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.vbMiddle
        Me.JrBtnNet50.Texto = "0"
        Me.JrBtnNet50.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet50.TextoFadeX = CType(0,Short)
        Me.JrBtnNet50.TextoFadeY = CType(0,Short)
        Me.JrBtnNet50.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet50.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.tipoNormal
        Me.JrBtnNet50.TextoOrwide = CType(0,Short)
        Me.JrBtnNet50.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.CallUserOption
        Me.JrBtnNet50.Value = false
        Me.JrBtnNet54.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Oval
        Me.JrBtnNet54.BordeEsquinaMixto = true
        Me.JrBtnNet54.BotonBisel = CType(1,Short)
        Me.JrBtnNet54.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.none
        Me.JrBtnNet54.BotonBordeBisel = CType(0,Short)
        Me.JrBtnNet54.BotonBordeMeseta = CType(0,Short)
        Me.JrBtnNet54.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.JrBtnNet54.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet54.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.JrBtnNet54.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet54.BotonGradiente = JRBtnNets.JRBtnNet.Fade.toTopBottomBlueReturnInverted
        Me.JrBtnNet54.BotRedondeo = CType(3,Short)
        Me.JrBtnNet54.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Both
        Me.JrBtnNet54.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet54.Función = JRBtnNets.JRBtnNet.FuncConstants.None
        Me.JrBtnNet54.Location = New System.Drawing.Point(203, 469)
        Me.JrBtnNet54.Name = "JrBtnNet54"
        Me.JrBtnNet54.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.JrBtnNet54.SelectGrupo = CType(0,Byte)
        Me.JrBtnNet54.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.vbCenter
        Me.JrBtnNet54.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.vbMiddle
        Me.JrBtnNet54.ShapeAlto = CType(60,Short)
        Me.JrBtnNet54.ShapeAncho = CType(180,Short)
        Me.JrBtnNet54.ShapeBorde = CType(1,Short)
        Me.JrBtnNet54.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JrBtnNet54.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSolido
        Me.JrBtnNet54.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JrBtnNet54.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DottedDiamond
        Me.JrBtnNet54.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.None
        Me.JrBtnNet54.Size = New System.Drawing.Size(26, 21)
        Me.JrBtnNet54.T3D = JRBtnNets.JRBtnNet.TextConstants.ColoresSombra
        Me.JrBtnNet54.T3DBisel = CType(10,Short)
        Me.JrBtnNet54.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet54.T3DProfSombra = CType(6,Short)
        Me.JrBtnNet54.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.JrBtnNet54.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet54.TabIndex = 288
        Me.JrBtnNet54.Text = "JrBtnNet54"
        Me.JrBtnNet54.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.vbCenter
        Me.JrBtnNet54.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.vbTop
        Me.JrBtnNet54.Texto = "*"
        Me.JrBtnNet54.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.JrBtnNet54.TextoFadeX = CType(0,Short)
        Me.JrBtnNet54.TextoFadeY = CType(0,Short)
        Me.JrBtnNet54.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JrBtnNet54.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.tipoNormal
        Me.JrBtnNet54.TextoOrwide = CType(0,Short)
        Me.JrBtnNet54.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.None
        Me.JrBtnNet54.Value = false
        Me.PrintDialog1.ShowHelp = true
        Me.PrintDialog1.UseEXDialog = true
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = true
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"),System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = false
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button8.Image = My.Resources.Resources.preview2
        Me.Button8.Location = New System.Drawing.Point(12, 480)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(176, 48)
        Me.Button8.TabIndex = 290
        Me.Button8.Text = "Vista Previa"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = false
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button1.Image = My.Resources.Resources.print24
        Me.Button1.Location = New System.Drawing.Point(12, 529)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(176, 48)
        Me.Button1.TabIndex = 289
        Me.Button1.Text = "Imprimir"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = false
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button2.Image = My.Resources.Resources.gears2g
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Button2.Location = New System.Drawing.Point(341, 523)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(148, 57)
        Me.Button2.TabIndex = 294
        Me.Button2.Text = "Recalcular"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = false
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 624)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.JrBtnNet54)
        Me.Controls.Add(Me.JrBtnNet49)
        Me.Controls.Add(Me.JrBtnNet50)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.JrBtnNet45)
        Me.Controls.Add(Me.JrBtnNet46)
        Me.Controls.Add(Me.JrBtnNet47)
        Me.Controls.Add(Me.JrBtnNet48)
        Me.Controls.Add(Me.JrBtnNet2)
        Me.Controls.Add(Me.JrBtnNet44)
        Me.Controls.Add(Me.JrBtnNet3)
        Me.Controls.Add(Me.JrBtnNet37)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.JrBtnNet18)
        Me.Controls.Add(Me.JrBtnNet16)
        Me.Controls.Add(Me.JrBtnNet17)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.JrBtnNet15)
        Me.Controls.Add(Me.JrBtnNet12)
        Me.Controls.Add(Me.JrBtnNet11)
        Me.Controls.Add(Me.JrBtnNet10)
        Me.Controls.Add(Me.JrBtnNet9)
        Me.Controls.Add(Me.JrBtnNet38)
        Me.Controls.Add(Me.JrBtnNet36)
        Me.Controls.Add(Me.cmdCancelar)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Monto)
        Me.Controls.Add(Me.JRBtnNet4)
        Me.Controls.Add(Me.JrBtnNet19)
        Me.Controls.Add(Me.JrBtnNet8)
        Me.Controls.Add(Me.JrBtnNet21)
        Me.Name = "CierreDeCaja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cierre De Caja"
        Me.JrBtnNet19.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
