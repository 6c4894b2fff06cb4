Partial Class InformeDeCompras
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformeDeCompras))
        Me.JrBtnNet19 = New JRBtnNets.JRBtnNet
        Me.Button5 = New System.Windows.Forms.Button
        Me.JrBtnNet21 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet38 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet37 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet36 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet22 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet23 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet24 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet25 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet26 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet27 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet28 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet29 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet35 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet12 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet11 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet10 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet9 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet8 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet7 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet6 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet5 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet4 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet3 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet2 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet1 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet16 = New JRBtnNets.JRBtnNet
        Me.Button9 = New System.Windows.Forms.Button
        Me.JrBtnNet30 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet31 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet32 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet33 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet34 = New JRBtnNets.JRBtnNet
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Cajas = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Vendedores = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Dia = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Mes = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Año = New System.Windows.Forms.DateTimePicker
        Me.diario = New System.Windows.Forms.RadioButton
        Me.mensual = New System.Windows.Forms.RadioButton
        Me.anual = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Proveedor = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.ImprimirInforme = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.JrBtnNet20 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet18 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet19.SuspendLayout()
        Me.JrBtnNet16.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'JrBtnNet19
        '
        Me.JrBtnNet19.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet19.BordeEsquinaMixto = True
        Me.JrBtnNet19.BotonBisel = CType(1, Short)
        Me.JrBtnNet19.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Horizontal_Bend
        Me.JrBtnNet19.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet19.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet19.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet19.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet19.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet19.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet19.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet19.BotRedondeo = CType(0, Short)
        Me.JrBtnNet19.Controls.Add(Me.Button5)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet21)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet38)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet37)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet36)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet22)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet23)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet24)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet25)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet26)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet27)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet28)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet29)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet35)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet14)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet13)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet12)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet11)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet10)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet9)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet8)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet7)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet6)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet5)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet4)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet3)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet2)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet1)
        Me.JrBtnNet19.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet19.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet19.Location = New System.Drawing.Point(349, 62)
        Me.JrBtnNet19.Name = "JrBtnNet19"
        Me.JrBtnNet19.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet19.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet19.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet19.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet19.ShapeAlto = CType(60, Short)
        Me.JrBtnNet19.ShapeAncho = CType(180, Short)
        Me.JrBtnNet19.ShapeBorde = CType(1, Short)
        Me.JrBtnNet19.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet19.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet19.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet19.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet19.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet19.Size = New System.Drawing.Size(650, 279)
        Me.JrBtnNet19.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet19.T3DBisel = CType(20, Short)
        Me.JrBtnNet19.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet19.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet19.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet19.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet19.TabIndex = 24
        Me.JrBtnNet19.Text = "JrBtnNet19"
        Me.JrBtnNet19.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrLeft
        Me.JrBtnNet19.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrTop
        Me.JrBtnNet19.Texto = "Compras"
        Me.JrBtnNet19.TextoColor = System.Drawing.Color.Black
        Me.JrBtnNet19.TextoFadeX = CType(0, Short)
        Me.JrBtnNet19.TextoFadeY = CType(0, Short)
        Me.JrBtnNet19.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet19.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet19.TextoOrwide = CType(0, Short)
        Me.JrBtnNet19.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet19.Value = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.lupacaja
        Me.Button5.Location = New System.Drawing.Point(497, 52)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(141, 45)
        Me.Button5.TabIndex = 187
        Me.Button5.Text = "Ver Detalle"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'JrBtnNet21
        '
        Me.JrBtnNet21.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet21.BordeEsquinaMixto = True
        Me.JrBtnNet21.BotonBisel = CType(1, Short)
        Me.JrBtnNet21.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet21.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet21.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet21.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet21.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet21.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet21.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet21.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet21.BotRedondeo = CType(0, Short)
        Me.JrBtnNet21.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet21.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet21.Location = New System.Drawing.Point(498, 194)
        Me.JrBtnNet21.Name = "JrBtnNet21"
        Me.JrBtnNet21.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet21.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet21.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet21.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet21.ShapeAlto = CType(60, Short)
        Me.JrBtnNet21.ShapeAncho = CType(180, Short)
        Me.JrBtnNet21.ShapeBorde = CType(1, Short)
        Me.JrBtnNet21.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet21.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet21.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet21.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet21.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet21.Size = New System.Drawing.Size(140, 30)
        Me.JrBtnNet21.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet21.T3DBisel = CType(10, Short)
        Me.JrBtnNet21.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet21.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet21.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet21.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet21.TabIndex = 69
        Me.JrBtnNet21.Text = "JrBtnNet21"
        Me.JrBtnNet21.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet21.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet21.Texto = "IVA Compra"
        Me.JrBtnNet21.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet21.TextoFadeX = CType(0, Short)
        Me.JrBtnNet21.TextoFadeY = CType(0, Short)
        Me.JrBtnNet21.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet21.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet21.TextoOrwide = CType(0, Short)
        Me.JrBtnNet21.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet21.Value = False
        '
        'JrBtnNet38
        '
        Me.JrBtnNet38.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet38.BordeEsquinaMixto = True
        Me.JrBtnNet38.BotonBisel = CType(2, Short)
        Me.JrBtnNet38.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet38.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet38.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet38.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet38.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet38.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet38.BotonColorFondo = System.Drawing.Color.LightGoldenrodYellow
        Me.JrBtnNet38.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet38.BotRedondeo = CType(0, Short)
        Me.JrBtnNet38.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet38.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet38.Location = New System.Drawing.Point(498, 230)
        Me.JrBtnNet38.Name = "JrBtnNet38"
        Me.JrBtnNet38.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet38.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet38.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet38.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet38.ShapeAlto = CType(60, Short)
        Me.JrBtnNet38.ShapeAncho = CType(180, Short)
        Me.JrBtnNet38.ShapeBorde = CType(1, Short)
        Me.JrBtnNet38.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet38.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet38.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet38.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet38.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet38.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet38.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet38.T3DBisel = CType(10, Short)
        Me.JrBtnNet38.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet38.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet38.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet38.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet38.TabIndex = 68
        Me.JrBtnNet38.Text = "JrBtnNet38"
        Me.JrBtnNet38.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet38.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet38.Texto = "0"
        Me.JrBtnNet38.TextoColor = System.Drawing.Color.Black
        Me.JrBtnNet38.TextoFadeX = CType(0, Short)
        Me.JrBtnNet38.TextoFadeY = CType(0, Short)
        Me.JrBtnNet38.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet38.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet38.TextoOrwide = CType(0, Short)
        Me.JrBtnNet38.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet38.Value = False
        '
        'JrBtnNet37
        '
        Me.JrBtnNet37.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet37.BordeEsquinaMixto = True
        Me.JrBtnNet37.BotonBisel = CType(1, Short)
        Me.JrBtnNet37.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet37.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet37.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet37.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet37.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet37.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet37.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet37.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet37.BotRedondeo = CType(0, Short)
        Me.JrBtnNet37.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet37.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet37.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet37.Location = New System.Drawing.Point(511, 108)
        Me.JrBtnNet37.Name = "JrBtnNet37"
        Me.JrBtnNet37.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet37.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet37.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet37.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet37.ShapeAlto = CType(60, Short)
        Me.JrBtnNet37.ShapeAncho = CType(180, Short)
        Me.JrBtnNet37.ShapeBorde = CType(1, Short)
        Me.JrBtnNet37.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet37.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet37.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet37.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet37.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet37.Size = New System.Drawing.Size(115, 30)
        Me.JrBtnNet37.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet37.T3DBisel = CType(10, Short)
        Me.JrBtnNet37.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet37.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet37.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet37.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet37.TabIndex = 65
        Me.JrBtnNet37.Text = "JrBtnNet37"
        Me.JrBtnNet37.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet37.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet37.Texto = "Total"
        Me.JrBtnNet37.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet37.TextoFadeX = CType(0, Short)
        Me.JrBtnNet37.TextoFadeY = CType(0, Short)
        Me.JrBtnNet37.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet37.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet37.TextoOrwide = CType(0, Short)
        Me.JrBtnNet37.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet37.Value = False
        '
        'JrBtnNet36
        '
        Me.JrBtnNet36.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet36.BordeEsquinaMixto = True
        Me.JrBtnNet36.BotonBisel = CType(2, Short)
        Me.JrBtnNet36.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet36.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet36.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet36.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet36.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet36.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet36.BotonColorFondo = System.Drawing.Color.Red
        Me.JrBtnNet36.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet36.BotRedondeo = CType(0, Short)
        Me.JrBtnNet36.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet36.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet36.Location = New System.Drawing.Point(498, 144)
        Me.JrBtnNet36.Name = "JrBtnNet36"
        Me.JrBtnNet36.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet36.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet36.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet36.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet36.ShapeAlto = CType(60, Short)
        Me.JrBtnNet36.ShapeAncho = CType(180, Short)
        Me.JrBtnNet36.ShapeBorde = CType(1, Short)
        Me.JrBtnNet36.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet36.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet36.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet36.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet36.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet36.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet36.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet36.T3DBisel = CType(10, Short)
        Me.JrBtnNet36.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet36.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet36.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet36.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet36.TabIndex = 64
        Me.JrBtnNet36.Text = "JrBtnNet36"
        Me.JrBtnNet36.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet36.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet36.Texto = "0"
        Me.JrBtnNet36.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet36.TextoFadeX = CType(0, Short)
        Me.JrBtnNet36.TextoFadeY = CType(0, Short)
        Me.JrBtnNet36.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet36.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet36.TextoOrwide = CType(0, Short)
        Me.JrBtnNet36.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet36.Value = False
        '
        'JrBtnNet22
        '
        Me.JrBtnNet22.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet22.BordeEsquinaMixto = True
        Me.JrBtnNet22.BotonBisel = CType(2, Short)
        Me.JrBtnNet22.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet22.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet22.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet22.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet22.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet22.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet22.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet22.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet22.BotRedondeo = CType(0, Short)
        Me.JrBtnNet22.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet22.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet22.Location = New System.Drawing.Point(351, 145)
        Me.JrBtnNet22.Name = "JrBtnNet22"
        Me.JrBtnNet22.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet22.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet22.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet22.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet22.ShapeAlto = CType(60, Short)
        Me.JrBtnNet22.ShapeAncho = CType(180, Short)
        Me.JrBtnNet22.ShapeBorde = CType(1, Short)
        Me.JrBtnNet22.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet22.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet22.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet22.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet22.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet22.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet22.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet22.T3DBisel = CType(10, Short)
        Me.JrBtnNet22.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet22.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet22.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet22.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet22.TabIndex = 63
        Me.JrBtnNet22.Text = "JrBtnNet22"
        Me.JrBtnNet22.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet22.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet22.Texto = "0"
        Me.JrBtnNet22.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet22.TextoFadeX = CType(0, Short)
        Me.JrBtnNet22.TextoFadeY = CType(0, Short)
        Me.JrBtnNet22.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet22.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet22.TextoOrwide = CType(0, Short)
        Me.JrBtnNet22.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet22.Value = False
        '
        'JrBtnNet23
        '
        Me.JrBtnNet23.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet23.BordeEsquinaMixto = True
        Me.JrBtnNet23.BotonBisel = CType(2, Short)
        Me.JrBtnNet23.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet23.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet23.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet23.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet23.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet23.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet23.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet23.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet23.BotRedondeo = CType(0, Short)
        Me.JrBtnNet23.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet23.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet23.Location = New System.Drawing.Point(222, 145)
        Me.JrBtnNet23.Name = "JrBtnNet23"
        Me.JrBtnNet23.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet23.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet23.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet23.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet23.ShapeAlto = CType(60, Short)
        Me.JrBtnNet23.ShapeAncho = CType(180, Short)
        Me.JrBtnNet23.ShapeBorde = CType(1, Short)
        Me.JrBtnNet23.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet23.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet23.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet23.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet23.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet23.Size = New System.Drawing.Size(115, 28)
        Me.JrBtnNet23.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet23.T3DBisel = CType(10, Short)
        Me.JrBtnNet23.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet23.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet23.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet23.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet23.TabIndex = 62
        Me.JrBtnNet23.Text = "JrBtnNet23"
        Me.JrBtnNet23.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet23.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet23.Texto = "0"
        Me.JrBtnNet23.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet23.TextoFadeX = CType(0, Short)
        Me.JrBtnNet23.TextoFadeY = CType(0, Short)
        Me.JrBtnNet23.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet23.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet23.TextoOrwide = CType(0, Short)
        Me.JrBtnNet23.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet23.Value = False
        '
        'JrBtnNet24
        '
        Me.JrBtnNet24.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet24.BordeEsquinaMixto = True
        Me.JrBtnNet24.BotonBisel = CType(1, Short)
        Me.JrBtnNet24.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet24.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet24.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet24.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet24.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet24.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet24.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet24.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet24.BotRedondeo = CType(0, Short)
        Me.JrBtnNet24.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet24.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet24.Location = New System.Drawing.Point(29, 142)
        Me.JrBtnNet24.Name = "JrBtnNet24"
        Me.JrBtnNet24.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet24.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet24.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet24.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet24.ShapeAlto = CType(60, Short)
        Me.JrBtnNet24.ShapeAncho = CType(180, Short)
        Me.JrBtnNet24.ShapeBorde = CType(1, Short)
        Me.JrBtnNet24.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet24.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet24.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet24.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet24.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet24.Size = New System.Drawing.Size(189, 30)
        Me.JrBtnNet24.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet24.T3DBisel = CType(10, Short)
        Me.JrBtnNet24.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet24.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet24.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet24.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet24.TabIndex = 61
        Me.JrBtnNet24.Text = "JrBtnNet24"
        Me.JrBtnNet24.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrRight
        Me.JrBtnNet24.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet24.Texto = "Dev. Envases :"
        Me.JrBtnNet24.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet24.TextoFadeX = CType(0, Short)
        Me.JrBtnNet24.TextoFadeY = CType(0, Short)
        Me.JrBtnNet24.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet24.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet24.TextoOrwide = CType(0, Short)
        Me.JrBtnNet24.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet24.Value = False
        '
        'JrBtnNet25
        '
        Me.JrBtnNet25.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet25.BordeEsquinaMixto = True
        Me.JrBtnNet25.BotonBisel = CType(2, Short)
        Me.JrBtnNet25.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet25.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet25.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet25.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet25.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet25.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet25.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet25.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet25.BotRedondeo = CType(0, Short)
        Me.JrBtnNet25.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet25.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet25.Location = New System.Drawing.Point(351, 116)
        Me.JrBtnNet25.Name = "JrBtnNet25"
        Me.JrBtnNet25.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet25.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet25.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet25.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet25.ShapeAlto = CType(60, Short)
        Me.JrBtnNet25.ShapeAncho = CType(180, Short)
        Me.JrBtnNet25.ShapeBorde = CType(1, Short)
        Me.JrBtnNet25.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet25.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet25.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet25.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet25.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet25.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet25.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet25.T3DBisel = CType(10, Short)
        Me.JrBtnNet25.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet25.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet25.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet25.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet25.TabIndex = 60
        Me.JrBtnNet25.Text = "JrBtnNet25"
        Me.JrBtnNet25.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet25.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet25.Texto = "0"
        Me.JrBtnNet25.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet25.TextoFadeX = CType(0, Short)
        Me.JrBtnNet25.TextoFadeY = CType(0, Short)
        Me.JrBtnNet25.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet25.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet25.TextoOrwide = CType(0, Short)
        Me.JrBtnNet25.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet25.Value = False
        '
        'JrBtnNet26
        '
        Me.JrBtnNet26.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet26.BordeEsquinaMixto = True
        Me.JrBtnNet26.BotonBisel = CType(2, Short)
        Me.JrBtnNet26.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet26.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet26.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet26.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet26.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet26.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet26.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet26.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet26.BotRedondeo = CType(0, Short)
        Me.JrBtnNet26.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet26.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet26.Location = New System.Drawing.Point(222, 116)
        Me.JrBtnNet26.Name = "JrBtnNet26"
        Me.JrBtnNet26.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet26.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet26.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet26.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet26.ShapeAlto = CType(60, Short)
        Me.JrBtnNet26.ShapeAncho = CType(180, Short)
        Me.JrBtnNet26.ShapeBorde = CType(1, Short)
        Me.JrBtnNet26.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet26.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet26.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet26.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet26.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet26.Size = New System.Drawing.Size(115, 28)
        Me.JrBtnNet26.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet26.T3DBisel = CType(10, Short)
        Me.JrBtnNet26.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet26.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet26.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet26.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet26.TabIndex = 59
        Me.JrBtnNet26.Text = "JrBtnNet26"
        Me.JrBtnNet26.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet26.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet26.Texto = "0"
        Me.JrBtnNet26.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet26.TextoFadeX = CType(0, Short)
        Me.JrBtnNet26.TextoFadeY = CType(0, Short)
        Me.JrBtnNet26.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet26.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet26.TextoOrwide = CType(0, Short)
        Me.JrBtnNet26.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet26.Value = False
        '
        'JrBtnNet27
        '
        Me.JrBtnNet27.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet27.BordeEsquinaMixto = True
        Me.JrBtnNet27.BotonBisel = CType(1, Short)
        Me.JrBtnNet27.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet27.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet27.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet27.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet27.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet27.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet27.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet27.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet27.BotRedondeo = CType(0, Short)
        Me.JrBtnNet27.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet27.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet27.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet27.Location = New System.Drawing.Point(26, 112)
        Me.JrBtnNet27.Name = "JrBtnNet27"
        Me.JrBtnNet27.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet27.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet27.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet27.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet27.ShapeAlto = CType(60, Short)
        Me.JrBtnNet27.ShapeAncho = CType(180, Short)
        Me.JrBtnNet27.ShapeBorde = CType(1, Short)
        Me.JrBtnNet27.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet27.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet27.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet27.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet27.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet27.Size = New System.Drawing.Size(194, 30)
        Me.JrBtnNet27.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet27.T3DBisel = CType(10, Short)
        Me.JrBtnNet27.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet27.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet27.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet27.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet27.TabIndex = 58
        Me.JrBtnNet27.Text = "JrBtnNet27"
        Me.JrBtnNet27.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrRight
        Me.JrBtnNet27.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet27.Texto = "Bonificaciones :"
        Me.JrBtnNet27.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet27.TextoFadeX = CType(0, Short)
        Me.JrBtnNet27.TextoFadeY = CType(0, Short)
        Me.JrBtnNet27.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet27.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet27.TextoOrwide = CType(0, Short)
        Me.JrBtnNet27.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet27.Value = False
        '
        'JrBtnNet28
        '
        Me.JrBtnNet28.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet28.BordeEsquinaMixto = True
        Me.JrBtnNet28.BotonBisel = CType(2, Short)
        Me.JrBtnNet28.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet28.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet28.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet28.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet28.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet28.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet28.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet28.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet28.BotRedondeo = CType(0, Short)
        Me.JrBtnNet28.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet28.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet28.Location = New System.Drawing.Point(351, 87)
        Me.JrBtnNet28.Name = "JrBtnNet28"
        Me.JrBtnNet28.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet28.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet28.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet28.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet28.ShapeAlto = CType(60, Short)
        Me.JrBtnNet28.ShapeAncho = CType(180, Short)
        Me.JrBtnNet28.ShapeBorde = CType(1, Short)
        Me.JrBtnNet28.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet28.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet28.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet28.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet28.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet28.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet28.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet28.T3DBisel = CType(10, Short)
        Me.JrBtnNet28.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet28.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet28.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet28.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet28.TabIndex = 57
        Me.JrBtnNet28.Text = "JrBtnNet28"
        Me.JrBtnNet28.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet28.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet28.Texto = "0"
        Me.JrBtnNet28.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet28.TextoFadeX = CType(0, Short)
        Me.JrBtnNet28.TextoFadeY = CType(0, Short)
        Me.JrBtnNet28.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet28.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet28.TextoOrwide = CType(0, Short)
        Me.JrBtnNet28.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet28.Value = False
        '
        'JrBtnNet29
        '
        Me.JrBtnNet29.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet29.BordeEsquinaMixto = True
        Me.JrBtnNet29.BotonBisel = CType(2, Short)
        Me.JrBtnNet29.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet29.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet29.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet29.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet29.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet29.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet29.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet29.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet29.BotRedondeo = CType(0, Short)
        Me.JrBtnNet29.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet29.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet29.Location = New System.Drawing.Point(222, 87)
        Me.JrBtnNet29.Name = "JrBtnNet29"
        Me.JrBtnNet29.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet29.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet29.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet29.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet29.ShapeAlto = CType(60, Short)
        Me.JrBtnNet29.ShapeAncho = CType(180, Short)
        Me.JrBtnNet29.ShapeBorde = CType(1, Short)
        Me.JrBtnNet29.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet29.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet29.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet29.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet29.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet29.Size = New System.Drawing.Size(115, 28)
        Me.JrBtnNet29.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet29.T3DBisel = CType(10, Short)
        Me.JrBtnNet29.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet29.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet29.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet29.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet29.TabIndex = 56
        Me.JrBtnNet29.Text = "JrBtnNet29"
        Me.JrBtnNet29.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet29.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet29.Texto = "0"
        Me.JrBtnNet29.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet29.TextoFadeX = CType(0, Short)
        Me.JrBtnNet29.TextoFadeY = CType(0, Short)
        Me.JrBtnNet29.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet29.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet29.TextoOrwide = CType(0, Short)
        Me.JrBtnNet29.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet29.Value = False
        '
        'JrBtnNet35
        '
        Me.JrBtnNet35.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet35.BordeEsquinaMixto = True
        Me.JrBtnNet35.BotonBisel = CType(1, Short)
        Me.JrBtnNet35.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet35.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet35.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet35.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet35.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet35.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet35.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet35.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet35.BotRedondeo = CType(0, Short)
        Me.JrBtnNet35.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet35.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet35.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet35.Location = New System.Drawing.Point(48, 84)
        Me.JrBtnNet35.Name = "JrBtnNet35"
        Me.JrBtnNet35.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet35.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet35.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet35.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet35.ShapeAlto = CType(60, Short)
        Me.JrBtnNet35.ShapeAncho = CType(180, Short)
        Me.JrBtnNet35.ShapeBorde = CType(1, Short)
        Me.JrBtnNet35.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet35.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet35.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet35.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet35.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet35.Size = New System.Drawing.Size(170, 30)
        Me.JrBtnNet35.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet35.T3DBisel = CType(10, Short)
        Me.JrBtnNet35.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet35.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet35.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet35.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet35.TabIndex = 55
        Me.JrBtnNet35.Text = "JrBtnNet35"
        Me.JrBtnNet35.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrRight
        Me.JrBtnNet35.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet35.Texto = "Recargos :"
        Me.JrBtnNet35.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet35.TextoFadeX = CType(0, Short)
        Me.JrBtnNet35.TextoFadeY = CType(0, Short)
        Me.JrBtnNet35.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet35.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet35.TextoOrwide = CType(0, Short)
        Me.JrBtnNet35.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet35.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(2, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet14.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet14.Location = New System.Drawing.Point(351, 239)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet14.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 53
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet14.Texto = "0"
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet14.Value = False
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(2, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet13.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet13.Location = New System.Drawing.Point(222, 239)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet13.Size = New System.Drawing.Size(115, 28)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 52
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet13.Texto = "0"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet12
        '
        Me.JrBtnNet12.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet12.BordeEsquinaMixto = True
        Me.JrBtnNet12.BotonBisel = CType(1, Short)
        Me.JrBtnNet12.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet12.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet12.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet12.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet12.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet12.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet12.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet12.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet12.BotRedondeo = CType(0, Short)
        Me.JrBtnNet12.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet12.Location = New System.Drawing.Point(66, 236)
        Me.JrBtnNet12.Name = "JrBtnNet12"
        Me.JrBtnNet12.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet12.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet12.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet12.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet12.ShapeAlto = CType(60, Short)
        Me.JrBtnNet12.ShapeAncho = CType(180, Short)
        Me.JrBtnNet12.ShapeBorde = CType(1, Short)
        Me.JrBtnNet12.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet12.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet12.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet12.Size = New System.Drawing.Size(152, 30)
        Me.JrBtnNet12.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet12.T3DBisel = CType(10, Short)
        Me.JrBtnNet12.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet12.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet12.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet12.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.TabIndex = 51
        Me.JrBtnNet12.Text = "JrBtnNet12"
        Me.JrBtnNet12.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrRight
        Me.JrBtnNet12.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet12.Texto = "Otros Pagos :"
        Me.JrBtnNet12.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet12.TextoFadeX = CType(0, Short)
        Me.JrBtnNet12.TextoFadeY = CType(0, Short)
        Me.JrBtnNet12.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet12.TextoOrwide = CType(0, Short)
        Me.JrBtnNet12.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet12.Value = False
        '
        'JrBtnNet11
        '
        Me.JrBtnNet11.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet11.BordeEsquinaMixto = True
        Me.JrBtnNet11.BotonBisel = CType(2, Short)
        Me.JrBtnNet11.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet11.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet11.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet11.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet11.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet11.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet11.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet11.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet11.BotRedondeo = CType(0, Short)
        Me.JrBtnNet11.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet11.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet11.Location = New System.Drawing.Point(351, 210)
        Me.JrBtnNet11.Name = "JrBtnNet11"
        Me.JrBtnNet11.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet11.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet11.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet11.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet11.ShapeAlto = CType(60, Short)
        Me.JrBtnNet11.ShapeAncho = CType(180, Short)
        Me.JrBtnNet11.ShapeBorde = CType(1, Short)
        Me.JrBtnNet11.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet11.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet11.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet11.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet11.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet11.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet11.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet11.T3DBisel = CType(10, Short)
        Me.JrBtnNet11.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet11.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet11.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet11.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet11.TabIndex = 50
        Me.JrBtnNet11.Text = "JrBtnNet11"
        Me.JrBtnNet11.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet11.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet11.Texto = "0"
        Me.JrBtnNet11.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet11.TextoFadeX = CType(0, Short)
        Me.JrBtnNet11.TextoFadeY = CType(0, Short)
        Me.JrBtnNet11.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet11.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet11.TextoOrwide = CType(0, Short)
        Me.JrBtnNet11.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet11.Value = False
        '
        'JrBtnNet10
        '
        Me.JrBtnNet10.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet10.BordeEsquinaMixto = True
        Me.JrBtnNet10.BotonBisel = CType(2, Short)
        Me.JrBtnNet10.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet10.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet10.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet10.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet10.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet10.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet10.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet10.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet10.BotRedondeo = CType(0, Short)
        Me.JrBtnNet10.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet10.Location = New System.Drawing.Point(222, 210)
        Me.JrBtnNet10.Name = "JrBtnNet10"
        Me.JrBtnNet10.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet10.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet10.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet10.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet10.ShapeAlto = CType(60, Short)
        Me.JrBtnNet10.ShapeAncho = CType(180, Short)
        Me.JrBtnNet10.ShapeBorde = CType(1, Short)
        Me.JrBtnNet10.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet10.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet10.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet10.Size = New System.Drawing.Size(115, 28)
        Me.JrBtnNet10.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet10.T3DBisel = CType(10, Short)
        Me.JrBtnNet10.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet10.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet10.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet10.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.TabIndex = 49
        Me.JrBtnNet10.Text = "JrBtnNet10"
        Me.JrBtnNet10.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet10.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet10.Texto = "0"
        Me.JrBtnNet10.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.TextoFadeX = CType(0, Short)
        Me.JrBtnNet10.TextoFadeY = CType(0, Short)
        Me.JrBtnNet10.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet10.TextoOrwide = CType(0, Short)
        Me.JrBtnNet10.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet10.Value = False
        '
        'JrBtnNet9
        '
        Me.JrBtnNet9.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet9.BordeEsquinaMixto = True
        Me.JrBtnNet9.BotonBisel = CType(1, Short)
        Me.JrBtnNet9.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet9.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet9.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet9.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet9.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet9.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet9.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet9.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet9.BotRedondeo = CType(0, Short)
        Me.JrBtnNet9.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet9.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet9.Location = New System.Drawing.Point(26, 206)
        Me.JrBtnNet9.Name = "JrBtnNet9"
        Me.JrBtnNet9.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet9.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet9.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet9.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet9.ShapeAlto = CType(60, Short)
        Me.JrBtnNet9.ShapeAncho = CType(180, Short)
        Me.JrBtnNet9.ShapeBorde = CType(1, Short)
        Me.JrBtnNet9.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet9.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet9.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet9.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet9.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet9.Size = New System.Drawing.Size(194, 30)
        Me.JrBtnNet9.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet9.T3DBisel = CType(10, Short)
        Me.JrBtnNet9.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet9.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet9.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet9.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet9.TabIndex = 48
        Me.JrBtnNet9.Text = "JrBtnNet9"
        Me.JrBtnNet9.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrRight
        Me.JrBtnNet9.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet9.Texto = "Cuenta Corriente :"
        Me.JrBtnNet9.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet9.TextoFadeX = CType(0, Short)
        Me.JrBtnNet9.TextoFadeY = CType(0, Short)
        Me.JrBtnNet9.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet9.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet9.TextoOrwide = CType(0, Short)
        Me.JrBtnNet9.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet9.Value = False
        '
        'JrBtnNet8
        '
        Me.JrBtnNet8.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet8.BordeEsquinaMixto = True
        Me.JrBtnNet8.BotonBisel = CType(2, Short)
        Me.JrBtnNet8.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet8.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet8.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet8.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet8.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet8.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet8.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet8.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet8.BotRedondeo = CType(0, Short)
        Me.JrBtnNet8.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet8.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet8.Location = New System.Drawing.Point(351, 181)
        Me.JrBtnNet8.Name = "JrBtnNet8"
        Me.JrBtnNet8.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet8.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet8.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet8.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet8.ShapeAlto = CType(60, Short)
        Me.JrBtnNet8.ShapeAncho = CType(180, Short)
        Me.JrBtnNet8.ShapeBorde = CType(1, Short)
        Me.JrBtnNet8.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet8.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet8.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet8.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet8.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet8.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet8.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet8.T3DBisel = CType(10, Short)
        Me.JrBtnNet8.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet8.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet8.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet8.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet8.TabIndex = 47
        Me.JrBtnNet8.Text = "JrBtnNet8"
        Me.JrBtnNet8.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet8.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet8.Texto = "0"
        Me.JrBtnNet8.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet8.TextoFadeX = CType(0, Short)
        Me.JrBtnNet8.TextoFadeY = CType(0, Short)
        Me.JrBtnNet8.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet8.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet8.TextoOrwide = CType(0, Short)
        Me.JrBtnNet8.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet8.Value = False
        '
        'JrBtnNet7
        '
        Me.JrBtnNet7.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet7.BordeEsquinaMixto = True
        Me.JrBtnNet7.BotonBisel = CType(2, Short)
        Me.JrBtnNet7.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet7.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet7.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet7.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet7.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet7.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet7.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet7.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet7.BotRedondeo = CType(0, Short)
        Me.JrBtnNet7.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet7.Location = New System.Drawing.Point(222, 181)
        Me.JrBtnNet7.Name = "JrBtnNet7"
        Me.JrBtnNet7.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet7.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet7.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet7.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet7.ShapeAlto = CType(60, Short)
        Me.JrBtnNet7.ShapeAncho = CType(180, Short)
        Me.JrBtnNet7.ShapeBorde = CType(1, Short)
        Me.JrBtnNet7.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet7.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet7.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet7.Size = New System.Drawing.Size(115, 28)
        Me.JrBtnNet7.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet7.T3DBisel = CType(10, Short)
        Me.JrBtnNet7.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet7.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet7.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet7.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.TabIndex = 46
        Me.JrBtnNet7.Text = "JrBtnNet7"
        Me.JrBtnNet7.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet7.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet7.Texto = "0"
        Me.JrBtnNet7.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.TextoFadeX = CType(0, Short)
        Me.JrBtnNet7.TextoFadeY = CType(0, Short)
        Me.JrBtnNet7.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet7.TextoOrwide = CType(0, Short)
        Me.JrBtnNet7.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet7.Value = False
        '
        'JrBtnNet6
        '
        Me.JrBtnNet6.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet6.BordeEsquinaMixto = True
        Me.JrBtnNet6.BotonBisel = CType(1, Short)
        Me.JrBtnNet6.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet6.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet6.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet6.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet6.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet6.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet6.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet6.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet6.BotRedondeo = CType(0, Short)
        Me.JrBtnNet6.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet6.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet6.Location = New System.Drawing.Point(48, 178)
        Me.JrBtnNet6.Name = "JrBtnNet6"
        Me.JrBtnNet6.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet6.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet6.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet6.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet6.ShapeAlto = CType(60, Short)
        Me.JrBtnNet6.ShapeAncho = CType(180, Short)
        Me.JrBtnNet6.ShapeBorde = CType(1, Short)
        Me.JrBtnNet6.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet6.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet6.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet6.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet6.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet6.Size = New System.Drawing.Size(170, 30)
        Me.JrBtnNet6.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet6.T3DBisel = CType(10, Short)
        Me.JrBtnNet6.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet6.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet6.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet6.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet6.TabIndex = 45
        Me.JrBtnNet6.Text = "JrBtnNet6"
        Me.JrBtnNet6.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrRight
        Me.JrBtnNet6.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet6.Texto = "Pagos Efectivo :"
        Me.JrBtnNet6.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet6.TextoFadeX = CType(0, Short)
        Me.JrBtnNet6.TextoFadeY = CType(0, Short)
        Me.JrBtnNet6.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet6.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet6.TextoOrwide = CType(0, Short)
        Me.JrBtnNet6.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet6.Value = False
        '
        'JrBtnNet5
        '
        Me.JrBtnNet5.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet5.BordeEsquinaMixto = True
        Me.JrBtnNet5.BotonBisel = CType(2, Short)
        Me.JrBtnNet5.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet5.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet5.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet5.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet5.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet5.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet5.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet5.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet5.BotRedondeo = CType(0, Short)
        Me.JrBtnNet5.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet5.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet5.Location = New System.Drawing.Point(351, 52)
        Me.JrBtnNet5.Name = "JrBtnNet5"
        Me.JrBtnNet5.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet5.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet5.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet5.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet5.ShapeAlto = CType(60, Short)
        Me.JrBtnNet5.ShapeAncho = CType(180, Short)
        Me.JrBtnNet5.ShapeBorde = CType(1, Short)
        Me.JrBtnNet5.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet5.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet5.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet5.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet5.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet5.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet5.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet5.T3DBisel = CType(10, Short)
        Me.JrBtnNet5.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet5.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet5.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet5.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.TabIndex = 44
        Me.JrBtnNet5.Text = "JrBtnNet5"
        Me.JrBtnNet5.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet5.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet5.Texto = "0"
        Me.JrBtnNet5.TextoColor = System.Drawing.Color.Yellow
        Me.JrBtnNet5.TextoFadeX = CType(0, Short)
        Me.JrBtnNet5.TextoFadeY = CType(0, Short)
        Me.JrBtnNet5.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet5.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet5.TextoOrwide = CType(0, Short)
        Me.JrBtnNet5.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet5.Value = False
        '
        'JrBtnNet4
        '
        Me.JrBtnNet4.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet4.BordeEsquinaMixto = True
        Me.JrBtnNet4.BotonBisel = CType(1, Short)
        Me.JrBtnNet4.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet4.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet4.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet4.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet4.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet4.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet4.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet4.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet4.BotRedondeo = CType(0, Short)
        Me.JrBtnNet4.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet4.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet4.Location = New System.Drawing.Point(344, 10)
        Me.JrBtnNet4.Name = "JrBtnNet4"
        Me.JrBtnNet4.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet4.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet4.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet4.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet4.ShapeAlto = CType(60, Short)
        Me.JrBtnNet4.ShapeAncho = CType(180, Short)
        Me.JrBtnNet4.ShapeBorde = CType(1, Short)
        Me.JrBtnNet4.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet4.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet4.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet4.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet4.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet4.Size = New System.Drawing.Size(154, 30)
        Me.JrBtnNet4.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet4.T3DBisel = CType(10, Short)
        Me.JrBtnNet4.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet4.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet4.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet4.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet4.TabIndex = 43
        Me.JrBtnNet4.Text = "JrBtnNet4"
        Me.JrBtnNet4.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet4.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet4.Texto = "$"
        Me.JrBtnNet4.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet4.TextoFadeX = CType(0, Short)
        Me.JrBtnNet4.TextoFadeY = CType(0, Short)
        Me.JrBtnNet4.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet4.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet4.TextoOrwide = CType(0, Short)
        Me.JrBtnNet4.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet4.Value = False
        '
        'JrBtnNet3
        '
        Me.JrBtnNet3.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet3.BordeEsquinaMixto = True
        Me.JrBtnNet3.BotonBisel = CType(1, Short)
        Me.JrBtnNet3.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet3.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet3.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet3.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet3.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet3.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet3.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet3.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet3.BotRedondeo = CType(0, Short)
        Me.JrBtnNet3.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet3.Location = New System.Drawing.Point(203, 10)
        Me.JrBtnNet3.Name = "JrBtnNet3"
        Me.JrBtnNet3.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet3.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet3.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet3.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet3.ShapeAlto = CType(60, Short)
        Me.JrBtnNet3.ShapeAncho = CType(180, Short)
        Me.JrBtnNet3.ShapeBorde = CType(1, Short)
        Me.JrBtnNet3.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet3.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet3.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet3.Size = New System.Drawing.Size(154, 30)
        Me.JrBtnNet3.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet3.T3DBisel = CType(10, Short)
        Me.JrBtnNet3.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet3.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet3.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet3.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.TabIndex = 42
        Me.JrBtnNet3.Text = "JrBtnNet3"
        Me.JrBtnNet3.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet3.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet3.Texto = "Cantidad"
        Me.JrBtnNet3.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet3.TextoFadeX = CType(0, Short)
        Me.JrBtnNet3.TextoFadeY = CType(0, Short)
        Me.JrBtnNet3.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet3.TextoOrwide = CType(0, Short)
        Me.JrBtnNet3.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet3.Value = False
        '
        'JrBtnNet2
        '
        Me.JrBtnNet2.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet2.BordeEsquinaMixto = True
        Me.JrBtnNet2.BotonBisel = CType(2, Short)
        Me.JrBtnNet2.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet2.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet2.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet2.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet2.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet2.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet2.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet2.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet2.BotRedondeo = CType(0, Short)
        Me.JrBtnNet2.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet2.Location = New System.Drawing.Point(222, 52)
        Me.JrBtnNet2.Name = "JrBtnNet2"
        Me.JrBtnNet2.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet2.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet2.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet2.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet2.ShapeAlto = CType(60, Short)
        Me.JrBtnNet2.ShapeAncho = CType(180, Short)
        Me.JrBtnNet2.ShapeBorde = CType(1, Short)
        Me.JrBtnNet2.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet2.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet2.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet2.Size = New System.Drawing.Size(115, 28)
        Me.JrBtnNet2.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet2.T3DBisel = CType(10, Short)
        Me.JrBtnNet2.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet2.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet2.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet2.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.TabIndex = 41
        Me.JrBtnNet2.Text = "JrBtnNet2"
        Me.JrBtnNet2.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet2.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet2.Texto = "0"
        Me.JrBtnNet2.TextoColor = System.Drawing.Color.Yellow
        Me.JrBtnNet2.TextoFadeX = CType(0, Short)
        Me.JrBtnNet2.TextoFadeY = CType(0, Short)
        Me.JrBtnNet2.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet2.TextoOrwide = CType(0, Short)
        Me.JrBtnNet2.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet2.Value = False
        '
        'JrBtnNet1
        '
        Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet1.BordeEsquinaMixto = True
        Me.JrBtnNet1.BotonBisel = CType(1, Short)
        Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet1.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet1.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet1.BotRedondeo = CType(0, Short)
        Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet1.Location = New System.Drawing.Point(9, 49)
        Me.JrBtnNet1.Name = "JrBtnNet1"
        Me.JrBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet1.ShapeAlto = CType(60, Short)
        Me.JrBtnNet1.ShapeAncho = CType(180, Short)
        Me.JrBtnNet1.ShapeBorde = CType(1, Short)
        Me.JrBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet1.Size = New System.Drawing.Size(209, 30)
        Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet1.T3DBisel = CType(10, Short)
        Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet1.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.TabIndex = 40
        Me.JrBtnNet1.Text = "JrBtnNet1"
        Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrRight
        Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet1.Texto = "SubTotal Compras :"
        Me.JrBtnNet1.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet1.TextoFadeX = CType(0, Short)
        Me.JrBtnNet1.TextoFadeY = CType(0, Short)
        Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet1.TextoOrwide = CType(0, Short)
        Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet1.Value = False
        '
        'JrBtnNet16
        '
        Me.JrBtnNet16.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet16.BordeEsquinaMixto = True
        Me.JrBtnNet16.BotonBisel = CType(1, Short)
        Me.JrBtnNet16.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Horizontal_Bend
        Me.JrBtnNet16.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet16.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet16.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet16.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet16.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet16.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet16.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet16.BotRedondeo = CType(0, Short)
        Me.JrBtnNet16.Controls.Add(Me.Button9)
        Me.JrBtnNet16.Controls.Add(Me.JrBtnNet30)
        Me.JrBtnNet16.Controls.Add(Me.JrBtnNet31)
        Me.JrBtnNet16.Controls.Add(Me.JrBtnNet32)
        Me.JrBtnNet16.Controls.Add(Me.JrBtnNet33)
        Me.JrBtnNet16.Controls.Add(Me.JrBtnNet34)
        Me.JrBtnNet16.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet16.Location = New System.Drawing.Point(349, 347)
        Me.JrBtnNet16.Name = "JrBtnNet16"
        Me.JrBtnNet16.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet16.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet16.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet16.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet16.ShapeAlto = CType(60, Short)
        Me.JrBtnNet16.ShapeAncho = CType(180, Short)
        Me.JrBtnNet16.ShapeBorde = CType(1, Short)
        Me.JrBtnNet16.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet16.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet16.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet16.Size = New System.Drawing.Size(650, 93)
        Me.JrBtnNet16.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet16.T3DBisel = CType(20, Short)
        Me.JrBtnNet16.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet16.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet16.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet16.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.TabIndex = 83
        Me.JrBtnNet16.Text = "JrBtnNet16"
        Me.JrBtnNet16.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrLeft
        Me.JrBtnNet16.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrTop
        Me.JrBtnNet16.Texto = "Proveedores"
        Me.JrBtnNet16.TextoColor = System.Drawing.Color.Black
        Me.JrBtnNet16.TextoFadeX = CType(0, Short)
        Me.JrBtnNet16.TextoFadeY = CType(0, Short)
        Me.JrBtnNet16.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet16.TextoOrwide = CType(0, Short)
        Me.JrBtnNet16.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet16.Value = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.Control
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Image = My.Resources.Resources.lupadinero
        Me.Button9.Location = New System.Drawing.Point(497, 34)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(141, 45)
        Me.Button9.TabIndex = 188
        Me.Button9.Text = "Ver Detalle"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'JrBtnNet30
        '
        Me.JrBtnNet30.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet30.BordeEsquinaMixto = True
        Me.JrBtnNet30.BotonBisel = CType(2, Short)
        Me.JrBtnNet30.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet30.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet30.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet30.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet30.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet30.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet30.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet30.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet30.BotRedondeo = CType(0, Short)
        Me.JrBtnNet30.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet30.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet30.Location = New System.Drawing.Point(351, 52)
        Me.JrBtnNet30.Name = "JrBtnNet30"
        Me.JrBtnNet30.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet30.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet30.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet30.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet30.ShapeAlto = CType(60, Short)
        Me.JrBtnNet30.ShapeAncho = CType(180, Short)
        Me.JrBtnNet30.ShapeBorde = CType(1, Short)
        Me.JrBtnNet30.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet30.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet30.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet30.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet30.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet30.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet30.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet30.T3DBisel = CType(10, Short)
        Me.JrBtnNet30.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet30.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet30.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet30.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet30.TabIndex = 44
        Me.JrBtnNet30.Text = "JrBtnNet30"
        Me.JrBtnNet30.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet30.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet30.Texto = "0"
        Me.JrBtnNet30.TextoColor = System.Drawing.Color.Yellow
        Me.JrBtnNet30.TextoFadeX = CType(0, Short)
        Me.JrBtnNet30.TextoFadeY = CType(0, Short)
        Me.JrBtnNet30.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet30.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet30.TextoOrwide = CType(0, Short)
        Me.JrBtnNet30.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet30.Value = False
        '
        'JrBtnNet31
        '
        Me.JrBtnNet31.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet31.BordeEsquinaMixto = True
        Me.JrBtnNet31.BotonBisel = CType(1, Short)
        Me.JrBtnNet31.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet31.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet31.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet31.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet31.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet31.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet31.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet31.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet31.BotRedondeo = CType(0, Short)
        Me.JrBtnNet31.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet31.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet31.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet31.Location = New System.Drawing.Point(344, 10)
        Me.JrBtnNet31.Name = "JrBtnNet31"
        Me.JrBtnNet31.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet31.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet31.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet31.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet31.ShapeAlto = CType(60, Short)
        Me.JrBtnNet31.ShapeAncho = CType(180, Short)
        Me.JrBtnNet31.ShapeBorde = CType(1, Short)
        Me.JrBtnNet31.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet31.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet31.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet31.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet31.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet31.Size = New System.Drawing.Size(154, 30)
        Me.JrBtnNet31.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet31.T3DBisel = CType(10, Short)
        Me.JrBtnNet31.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet31.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet31.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet31.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet31.TabIndex = 43
        Me.JrBtnNet31.Text = "JrBtnNet31"
        Me.JrBtnNet31.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet31.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet31.Texto = "$"
        Me.JrBtnNet31.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet31.TextoFadeX = CType(0, Short)
        Me.JrBtnNet31.TextoFadeY = CType(0, Short)
        Me.JrBtnNet31.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet31.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet31.TextoOrwide = CType(0, Short)
        Me.JrBtnNet31.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet31.Value = False
        '
        'JrBtnNet32
        '
        Me.JrBtnNet32.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet32.BordeEsquinaMixto = True
        Me.JrBtnNet32.BotonBisel = CType(1, Short)
        Me.JrBtnNet32.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet32.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet32.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet32.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet32.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet32.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet32.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet32.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet32.BotRedondeo = CType(0, Short)
        Me.JrBtnNet32.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet32.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet32.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet32.Location = New System.Drawing.Point(203, 10)
        Me.JrBtnNet32.Name = "JrBtnNet32"
        Me.JrBtnNet32.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet32.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet32.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet32.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet32.ShapeAlto = CType(60, Short)
        Me.JrBtnNet32.ShapeAncho = CType(180, Short)
        Me.JrBtnNet32.ShapeBorde = CType(1, Short)
        Me.JrBtnNet32.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet32.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet32.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet32.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet32.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet32.Size = New System.Drawing.Size(154, 30)
        Me.JrBtnNet32.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet32.T3DBisel = CType(10, Short)
        Me.JrBtnNet32.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet32.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet32.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet32.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet32.TabIndex = 42
        Me.JrBtnNet32.Text = "JrBtnNet32"
        Me.JrBtnNet32.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet32.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet32.Texto = "Cantidad"
        Me.JrBtnNet32.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet32.TextoFadeX = CType(0, Short)
        Me.JrBtnNet32.TextoFadeY = CType(0, Short)
        Me.JrBtnNet32.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet32.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet32.TextoOrwide = CType(0, Short)
        Me.JrBtnNet32.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet32.Value = False
        '
        'JrBtnNet33
        '
        Me.JrBtnNet33.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Degrade
        Me.JrBtnNet33.BordeEsquinaMixto = True
        Me.JrBtnNet33.BotonBisel = CType(2, Short)
        Me.JrBtnNet33.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Vertical_Bend
        Me.JrBtnNet33.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet33.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet33.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet33.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet33.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet33.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet33.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet33.BotRedondeo = CType(0, Short)
        Me.JrBtnNet33.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet33.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet33.Location = New System.Drawing.Point(222, 52)
        Me.JrBtnNet33.Name = "JrBtnNet33"
        Me.JrBtnNet33.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet33.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet33.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet33.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet33.ShapeAlto = CType(60, Short)
        Me.JrBtnNet33.ShapeAncho = CType(180, Short)
        Me.JrBtnNet33.ShapeBorde = CType(1, Short)
        Me.JrBtnNet33.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet33.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet33.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet33.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet33.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet33.Size = New System.Drawing.Size(115, 28)
        Me.JrBtnNet33.T3D = JRBtnNets.JRBtnNet.TextConstants.No_A_Text
        Me.JrBtnNet33.T3DBisel = CType(10, Short)
        Me.JrBtnNet33.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet33.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet33.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet33.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet33.TabIndex = 41
        Me.JrBtnNet33.Text = "JrBtnNet33"
        Me.JrBtnNet33.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet33.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet33.Texto = "0"
        Me.JrBtnNet33.TextoColor = System.Drawing.Color.Yellow
        Me.JrBtnNet33.TextoFadeX = CType(0, Short)
        Me.JrBtnNet33.TextoFadeY = CType(0, Short)
        Me.JrBtnNet33.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet33.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet33.TextoOrwide = CType(0, Short)
        Me.JrBtnNet33.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Nothing
        Me.JrBtnNet33.Value = False
        '
        'JrBtnNet34
        '
        Me.JrBtnNet34.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Solido
        Me.JrBtnNet34.BordeEsquinaMixto = True
        Me.JrBtnNet34.BotonBisel = CType(1, Short)
        Me.JrBtnNet34.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet34.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet34.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet34.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet34.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet34.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet34.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet34.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToWidth
        Me.JrBtnNet34.BotRedondeo = CType(0, Short)
        Me.JrBtnNet34.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Standar
        Me.JrBtnNet34.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet34.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet34.Location = New System.Drawing.Point(48, 49)
        Me.JrBtnNet34.Name = "JrBtnNet34"
        Me.JrBtnNet34.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet34.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet34.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet34.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet34.ShapeAlto = CType(60, Short)
        Me.JrBtnNet34.ShapeAncho = CType(180, Short)
        Me.JrBtnNet34.ShapeBorde = CType(1, Short)
        Me.JrBtnNet34.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet34.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet34.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet34.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet34.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet34.Size = New System.Drawing.Size(170, 30)
        Me.JrBtnNet34.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet34.T3DBisel = CType(10, Short)
        Me.JrBtnNet34.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet34.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet34.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet34.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet34.TabIndex = 40
        Me.JrBtnNet34.Text = "JrBtnNet34"
        Me.JrBtnNet34.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrRight
        Me.JrBtnNet34.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet34.Texto = "Pagos de C.C. :"
        Me.JrBtnNet34.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet34.TextoFadeX = CType(0, Short)
        Me.JrBtnNet34.TextoFadeY = CType(0, Short)
        Me.JrBtnNet34.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet34.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet34.TextoOrwide = CType(0, Short)
        Me.JrBtnNet34.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet34.Value = False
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
        Me.Cajas.TabIndex = 4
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
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Proveedor)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(67, 256)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(176, 49)
        Me.GroupBox5.TabIndex = 173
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
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(143, 17)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 25)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "?"
        Me.Button2.UseVisualStyleBackColor = True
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
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = My.Resources.Resources.preview2
        Me.Button8.Location = New System.Drawing.Point(155, 310)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(176, 45)
        Me.Button8.TabIndex = 186
        Me.Button8.Text = "Vista Previa"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = My.Resources.Resources.print24
        Me.Button6.Location = New System.Drawing.Point(155, 355)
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
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.exit2
        Me.Button1.Location = New System.Drawing.Point(155, 395)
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
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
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
        'JrBtnNet20
        '
        Me.JrBtnNet20.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Imagen
        Me.JrBtnNet20.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BordeEsquinaMixto = True
        Me.JrBtnNet20.BotonBisel = CType(1, Short)
        Me.JrBtnNet20.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet20.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet20.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet20.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet20.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet20.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet20.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToHeigth
        Me.JrBtnNet20.BotRedondeo = CType(0, Short)
        Me.JrBtnNet20.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet20.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.ConBordeXp
        Me.JrBtnNet20.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet20.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet20.Name = "JrBtnNet20"
        Me.JrBtnNet20.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet20.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet20.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet20.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet20.ShapeAlto = CType(60, Short)
        Me.JrBtnNet20.ShapeAncho = CType(180, Short)
        Me.JrBtnNet20.ShapeBorde = CType(1, Short)
        Me.JrBtnNet20.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet20.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet20.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet20.Size = New System.Drawing.Size(1008, 36)
        Me.JrBtnNet20.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet20.T3DBisel = CType(10, Short)
        Me.JrBtnNet20.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet20.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet20.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet20.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.TabIndex = 187
        Me.JrBtnNet20.Text = "JrBtnNet3"
        Me.JrBtnNet20.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet20.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet20.Texto = "Visor Pagos Compras"
        Me.JrBtnNet20.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet20.TextoFadeX = CType(0, Short)
        Me.JrBtnNet20.TextoFadeY = CType(0, Short)
        Me.JrBtnNet20.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet20.TextoOrwide = CType(0, Short)
        Me.JrBtnNet20.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet20.Value = False
        '
        'JrBtnNet18
        '
        Me.JrBtnNet18.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Imagen
        Me.JrBtnNet18.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BordeEsquinaMixto = True
        Me.JrBtnNet18.BotonBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet18.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet18.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet18.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet18.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet18.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet18.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet18.BotonGradiente = JRBtnNets.JRBtnNet.Fade.ToHeigth
        Me.JrBtnNet18.BotRedondeo = CType(0, Short)
        Me.JrBtnNet18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet18.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.ConBordeXp
        Me.JrBtnNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.Función = JRBtnNets.JRBtnNet.FuncConstants.jrSimple
        Me.JrBtnNet18.Location = New System.Drawing.Point(0, 450)
        Me.JrBtnNet18.Name = "JrBtnNet18"
        Me.JrBtnNet18.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet18.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet18.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrCentered
        Me.JrBtnNet18.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrCentered
        Me.JrBtnNet18.ShapeAlto = CType(60, Short)
        Me.JrBtnNet18.ShapeAncho = CType(180, Short)
        Me.JrBtnNet18.ShapeBorde = CType(1, Short)
        Me.JrBtnNet18.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Interior
        Me.JrBtnNet18.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Solido
        Me.JrBtnNet18.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet18.Size = New System.Drawing.Size(1008, 41)
        Me.JrBtnNet18.T3D = JRBtnNets.JRBtnNet.TextConstants.jrDelieve_In
        Me.JrBtnNet18.T3DBisel = CType(10, Short)
        Me.JrBtnNet18.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet18.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet18.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet18.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.TabIndex = 188
        Me.JrBtnNet18.Text = "JrBtnNet16"
        Me.JrBtnNet18.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrCentered
        Me.JrBtnNet18.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrCentered
        Me.JrBtnNet18.Texto = ""
        Me.JrBtnNet18.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet18.TextoFadeX = CType(0, Short)
        Me.JrBtnNet18.TextoFadeY = CType(0, Short)
        Me.JrBtnNet18.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet18.TextoOrwide = CType(0, Short)
        Me.JrBtnNet18.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDown_Move_Text
        Me.JrBtnNet18.Value = False
        '
        'InformeDeCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1008, 491)
        Me.Controls.Add(Me.JrBtnNet18)
        Me.Controls.Add(Me.JrBtnNet20)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.JrBtnNet16)
        Me.Controls.Add(Me.JrBtnNet19)
        Me.Name = "InformeDeCompras"
        Me.Text = "Informe de Compras"
        Me.JrBtnNet19.ResumeLayout(False)
        Me.JrBtnNet16.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
