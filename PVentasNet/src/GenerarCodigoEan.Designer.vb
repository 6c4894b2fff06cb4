<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerarCodigoEan
	Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'Llamada requerida por el Diseñador de Windows Forms.
		InitializeComponent()
	End Sub
	'Form invalida a Dispose para limpiar la lista de componentes.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents txtCodigoBarras As System.Windows.Forms.TextBox
	Public WithEvents bGenerar As System.Windows.Forms.Button
	'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	'Puede modificarse utilizando el Diseñador de Windows Forms.
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerarCodigoEan))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.txtCodigoBarras = New System.Windows.Forms.TextBox
		Me.bGenerar = New System.Windows.Forms.Button
		Me.Button3 = New System.Windows.Forms.Button
		Me.ImprimirCodigo = New System.Drawing.Printing.PrintDocument
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.JrBtnNet13 = New JRBtnNets.JRBtnNet
		Me.JrBtnNet14 = New JRBtnNets.JRBtnNet
		Me.Command2 = New System.Windows.Forms.Button
		Me.lblLabels25 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.CheckBox2 = New System.Windows.Forms.CheckBox
		Me.PrecioTotal = New System.Windows.Forms.TextBox
		Me.CodigoProd = New System.Windows.Forms.TextBox
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.Label8 = New System.Windows.Forms.Label
		Me.Alto = New System.Windows.Forms.NumericUpDown
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Copias = New System.Windows.Forms.NumericUpDown
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Superior = New System.Windows.Forms.NumericUpDown
		Me.Horizontal = New System.Windows.Forms.NumericUpDown
		Me.izquierdo = New System.Windows.Forms.NumericUpDown
		Me.Vertical = New System.Windows.Forms.NumericUpDown
		Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Filas = New System.Windows.Forms.NumericUpDown
		Me.Columnas = New System.Windows.Forms.NumericUpDown
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.CEst = New System.Windows.Forms.RadioButton
		Me.CConf = New System.Windows.Forms.RadioButton
		Me.CC39 = New System.Windows.Forms.RadioButton
		Me.Button6 = New System.Windows.Forms.Button
		Me.Button2 = New System.Windows.Forms.Button
		Me.Button5 = New System.Windows.Forms.Button
		Me.Button4 = New System.Windows.Forms.Button
		Me.Button1 = New System.Windows.Forms.Button
		Me.imgEAN = New System.Windows.Forms.PictureBox
		CType(Me.Alto, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Copias, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Superior, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Horizontal, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.izquierdo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Vertical, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Filas, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Columnas, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imgEAN, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txtCodigoBarras
		'
		Me.txtCodigoBarras.AcceptsReturn = True
		Me.txtCodigoBarras.BackColor = System.Drawing.SystemColors.Window
		Me.txtCodigoBarras.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCodigoBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCodigoBarras.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCodigoBarras.Location = New System.Drawing.Point(70, 245)
		Me.txtCodigoBarras.MaxLength = 13
		Me.txtCodigoBarras.Name = "txtCodigoBarras"
		Me.txtCodigoBarras.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCodigoBarras.Size = New System.Drawing.Size(172, 29)
		Me.txtCodigoBarras.TabIndex = 2
		Me.txtCodigoBarras.Tag = "Enter 7+ digits"
		Me.ToolTip1.SetToolTip(Me.txtCodigoBarras, "Introduzca 8 ó 13 dígitos")
		'
		'bGenerar
		'
		Me.bGenerar.BackColor = System.Drawing.SystemColors.Control
		Me.bGenerar.Cursor = System.Windows.Forms.Cursors.Default
		Me.bGenerar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.bGenerar.Image = My.Resources.Resources.gears2g
		Me.bGenerar.Location = New System.Drawing.Point(265, 237)
		Me.bGenerar.Name = "bGenerar"
		Me.bGenerar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.bGenerar.Size = New System.Drawing.Size(171, 41)
		Me.bGenerar.TabIndex = 1
		Me.bGenerar.Text = "&Generar EAN 0 C39"
		Me.bGenerar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.bGenerar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.ToolTip1.SetToolTip(Me.bGenerar, "Genera el código de barras según el número introducido")
		Me.bGenerar.UseVisualStyleBackColor = False
		'
		'Button3
		'
		Me.Button3.BackColor = System.Drawing.SystemColors.Control
		Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button3.Image = My.Resources.Resources.exit2
		Me.Button3.Location = New System.Drawing.Point(797, 403)
		Me.Button3.Name = "Button3"
		Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button3.Size = New System.Drawing.Size(96, 43)
		Me.Button3.TabIndex = 9
		Me.Button3.Text = "&Salir"
		Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Button3.UseVisualStyleBackColor = False
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(225, 122)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(140, 13)
		Me.Label15.TabIndex = 15
		Me.Label15.Text = "Inicio Código Producto:"
		Me.Label15.Visible = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(225, 157)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(146, 13)
		Me.Label1.TabIndex = 16
		Me.Label1.Text = "Precio Total Producto $:"
		Me.Label1.Visible = False
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(502, 162)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(184, 13)
		Me.Label2.TabIndex = 18
		Me.Label2.Text = "Cantidad de copias del Código:"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(442, 149)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(21, 24)
		Me.Label3.TabIndex = 19
		Me.Label3.Text = "0"
		Me.Label3.Visible = False
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(67, 229)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(174, 13)
		Me.Label4.TabIndex = 20
		Me.Label4.Text = "Código / Código Conformado:"
		'
		'JrBtnNet13
		'
		Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.BTNFuturistraLz
		Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
		Me.JrBtnNet13.BordeEsquinaMixto = True
		Me.JrBtnNet13.BotonBisel = CType(1, Short)
		Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.botBordeNormal
		Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
		Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
		Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
		Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
		Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
		Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.botSinFade
		Me.JrBtnNet13.BotRedondeo = CType(0, Short)
		Me.JrBtnNet13.Dock = System.Windows.Forms.DockStyle.Top
		Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.botFocusPuntos
		Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.botFunVálido
		Me.JrBtnNet13.Location = New System.Drawing.Point(0, 0)
		Me.JrBtnNet13.Name = "JrBtnNet13"
		Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
		Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.botShapeDerecha
		Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.botShapeAbajo
		Me.JrBtnNet13.ShapeAlto = CType(60, Short)
		Me.JrBtnNet13.ShapeAncho = CType(180, Short)
		Me.JrBtnNet13.ShapeBorde = CType(1, Short)
		Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.botBordeNormal
		Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.botDiagPunto
		Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.botShapeRectangle
		Me.JrBtnNet13.Size = New System.Drawing.Size(905, 36)
		Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DElevado2
		Me.JrBtnNet13.T3DBisel = CType(10, Short)
		Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
		Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
		Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
		Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
		Me.JrBtnNet13.TabIndex = 109
		Me.JrBtnNet13.Text = "JrBtnNet13"
		Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.botTextCenter
		Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.botTextCenter
		Me.JrBtnNet13.Texto = "Imprimir Código de Barras EAN  y Code 39"
		Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
		Me.JrBtnNet13.TextoFadeX = CType(0, Short)
		Me.JrBtnNet13.TextoFadeY = CType(0, Short)
		Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.botOrientadoH
		Me.JrBtnNet13.TextoOrwide = CType(0, Short)
		Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.botUpDownBasico
		Me.JrBtnNet13.Value = False
		'
		'JrBtnNet14
		'
		Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.BTNFuturistraLz
		Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.BordeEsquinaMixto = True
		Me.JrBtnNet14.BotonBisel = CType(1, Short)
		Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.botBordeNormal
		Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
		Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
		Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
		Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.botSinFade
		Me.JrBtnNet14.BotRedondeo = CType(0, Short)
		Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.botFocusPuntos
		Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.botFunVálido
		Me.JrBtnNet14.Location = New System.Drawing.Point(0, 472)
		Me.JrBtnNet14.Name = "JrBtnNet14"
		Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
		Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.botShapeDerecha
		Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.botShapeAbajo
		Me.JrBtnNet14.ShapeAlto = CType(60, Short)
		Me.JrBtnNet14.ShapeAncho = CType(180, Short)
		Me.JrBtnNet14.ShapeBorde = CType(1, Short)
		Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.botBordeNormal
		Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.botDiagPunto
		Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.botShapeRectangle
		Me.JrBtnNet14.Size = New System.Drawing.Size(905, 41)
		Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DElevado2
		Me.JrBtnNet14.T3DBisel = CType(10, Short)
		Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
		Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
		Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
		Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.TabIndex = 110
		Me.JrBtnNet14.Text = "JrBtnNet14"
		Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.botTextCenter
		Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.botTextCenter
		Me.JrBtnNet14.Texto = ""
		Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
		Me.JrBtnNet14.TextoFadeX = CType(0, Short)
		Me.JrBtnNet14.TextoFadeY = CType(0, Short)
		Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.botOrientadoH
		Me.JrBtnNet14.TextoOrwide = CType(0, Short)
		Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.botUpDownBasico
		Me.JrBtnNet14.Value = False
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(312, 67)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(35, 21)
		Me.Command2.TabIndex = 111
		Me.Command2.Text = "?"
		Me.Command2.UseVisualStyleBackColor = False
		'
		'lblLabels25
		'
		Me.lblLabels25.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels25.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLabels25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels25.Location = New System.Drawing.Point(213, 71)
		Me.lblLabels25.Name = "lblLabels25"
		Me.lblLabels25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels25.Size = New System.Drawing.Size(93, 21)
		Me.lblLabels25.TabIndex = 112
		Me.lblLabels25.Text = "Buscar Còdigo:"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(356, 46)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(66, 13)
		Me.Label5.TabIndex = 113
		Me.Label5.Text = "Producto :"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(356, 67)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(312, 21)
		Me.Label6.TabIndex = 114
		Me.Label6.Text = "Precio :"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(356, 87)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(312, 21)
		Me.Label7.TabIndex = 115
		Me.Label7.Text = "Stock :"
		'
		'CheckBox2
		'
		Me.CheckBox2.AutoSize = True
		Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckBox2.Location = New System.Drawing.Point(16, 444)
		Me.CheckBox2.Name = "CheckBox2"
		Me.CheckBox2.Size = New System.Drawing.Size(119, 17)
		Me.CheckBox2.TabIndex = 126
		Me.CheckBox2.Text = "Actualizar Stock"
		Me.CheckBox2.UseVisualStyleBackColor = True
		'
		'PrecioTotal
		'
		Me.PrecioTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PrecioTotal.Location = New System.Drawing.Point(372, 146)
		Me.PrecioTotal.Name = "PrecioTotal"
		Me.PrecioTotal.Size = New System.Drawing.Size(64, 29)
		Me.PrecioTotal.TabIndex = 127
		Me.PrecioTotal.Visible = False
		'
		'CodigoProd
		'
		Me.CodigoProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CodigoProd.Location = New System.Drawing.Point(371, 111)
		Me.CodigoProd.MaxLength = 7
		Me.CodigoProd.Name = "CodigoProd"
		Me.CodigoProd.Size = New System.Drawing.Size(81, 29)
		Me.CodigoProd.TabIndex = 129
		Me.CodigoProd.Visible = False
		'
		'PrintDialog1
		'
		Me.PrintDialog1.UseEXDialog = True
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(149, 445)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(155, 21)
		Me.Label8.TabIndex = 131
		Me.Label8.Text = "Nuevo Stock :"
		'
		'Alto
		'
		Me.Alto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Alto.Location = New System.Drawing.Point(189, 193)
		Me.Alto.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.Alto.Name = "Alto"
		Me.Alto.Size = New System.Drawing.Size(52, 22)
		Me.Alto.TabIndex = 133
		Me.Alto.Value = New Decimal(New Integer() {40, 0, 0, 0})
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(72, 197)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(116, 13)
		Me.Label9.TabIndex = 134
		Me.Label9.Text = "Alto Barras Código:"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(502, 122)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(187, 18)
		Me.Label10.TabIndex = 135
		Me.Label10.Text = "Opciones de Impresión:"
		'
		'Copias
		'
		Me.Copias.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Copias.Location = New System.Drawing.Point(692, 157)
		Me.Copias.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
		Me.Copias.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.Copias.Name = "Copias"
		Me.Copias.Size = New System.Drawing.Size(63, 26)
		Me.Copias.TabIndex = 136
		Me.Copias.Value = New Decimal(New Integer() {80, 0, 0, 0})
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(486, 212)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(66, 13)
		Me.Label11.TabIndex = 137
		Me.Label11.Text = "Márgenes:"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(458, 240)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(58, 13)
		Me.Label12.TabIndex = 138
		Me.Label12.Text = "Superior:"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(591, 240)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(68, 13)
		Me.Label13.TabIndex = 139
		Me.Label13.Text = "Horizontal:"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(453, 268)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(63, 13)
		Me.Label14.TabIndex = 140
		Me.Label14.Text = "Izquierdo:"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(605, 273)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(54, 13)
		Me.Label16.TabIndex = 141
		Me.Label16.Text = "Vertical:"
		'
		'Superior
		'
		Me.Superior.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Superior.Location = New System.Drawing.Point(522, 236)
		Me.Superior.Maximum = New Decimal(New Integer() {1500, 0, 0, 0})
		Me.Superior.Name = "Superior"
		Me.Superior.Size = New System.Drawing.Size(52, 22)
		Me.Superior.TabIndex = 142
		Me.Superior.Value = New Decimal(New Integer() {25, 0, 0, 0})
		'
		'Horizontal
		'
		Me.Horizontal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Horizontal.Location = New System.Drawing.Point(665, 236)
		Me.Horizontal.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
		Me.Horizontal.Name = "Horizontal"
		Me.Horizontal.Size = New System.Drawing.Size(52, 22)
		Me.Horizontal.TabIndex = 143
		Me.Horizontal.Value = New Decimal(New Integer() {30, 0, 0, 0})
		'
		'izquierdo
		'
		Me.izquierdo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.izquierdo.Location = New System.Drawing.Point(522, 264)
		Me.izquierdo.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
		Me.izquierdo.Name = "izquierdo"
		Me.izquierdo.Size = New System.Drawing.Size(52, 22)
		Me.izquierdo.TabIndex = 144
		Me.izquierdo.Value = New Decimal(New Integer() {70, 0, 0, 0})
		'
		'Vertical
		'
		Me.Vertical.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Vertical.Location = New System.Drawing.Point(665, 268)
		Me.Vertical.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
		Me.Vertical.Name = "Vertical"
		Me.Vertical.Size = New System.Drawing.Size(52, 22)
		Me.Vertical.TabIndex = 145
		Me.Vertical.Value = New Decimal(New Integer() {23, 0, 0, 0})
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
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(624, 209)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(70, 13)
		Me.Label17.TabIndex = 148
		Me.Label17.Text = "Espaciado:"
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(757, 209)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(108, 13)
		Me.Label18.TabIndex = 153
		Me.Label18.Text = "Códigos por Hoja:"
		'
		'Filas
		'
		Me.Filas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Filas.Location = New System.Drawing.Point(817, 268)
		Me.Filas.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
		Me.Filas.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.Filas.Name = "Filas"
		Me.Filas.Size = New System.Drawing.Size(52, 22)
		Me.Filas.TabIndex = 152
		Me.Filas.Value = New Decimal(New Integer() {16, 0, 0, 0})
		'
		'Columnas
		'
		Me.Columnas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Columnas.Location = New System.Drawing.Point(817, 236)
		Me.Columnas.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
		Me.Columnas.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.Columnas.Name = "Columnas"
		Me.Columnas.Size = New System.Drawing.Size(52, 22)
		Me.Columnas.TabIndex = 151
		Me.Columnas.Value = New Decimal(New Integer() {5, 0, 0, 0})
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(757, 273)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(37, 13)
		Me.Label19.TabIndex = 150
		Me.Label19.Text = "Filas:"
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(743, 240)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(65, 13)
		Me.Label20.TabIndex = 149
		Me.Label20.Text = "Columnas:"
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.Color.Red
		Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label21.Location = New System.Drawing.Point(489, 304)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(380, 85)
		Me.Label21.TabIndex = 154
		Me.Label21.Text = "Configuración Predeterminada para hojas APLI Nº 10199 para 80 stickers de 35.6 X 1" & _
			"6.9 en hojas Din A4"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CEst
		'
		Me.CEst.AutoSize = True
		Me.CEst.Checked = True
		Me.CEst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CEst.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CEst.Location = New System.Drawing.Point(24, 62)
		Me.CEst.Name = "CEst"
		Me.CEst.Size = New System.Drawing.Size(111, 20)
		Me.CEst.TabIndex = 155
		Me.CEst.TabStop = True
		Me.CEst.Text = "Código EAN"
		Me.CEst.UseVisualStyleBackColor = True
		'
		'CConf
		'
		Me.CConf.AutoSize = True
		Me.CConf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CConf.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CConf.Location = New System.Drawing.Point(24, 97)
		Me.CConf.Name = "CConf"
		Me.CConf.Size = New System.Drawing.Size(199, 20)
		Me.CConf.TabIndex = 156
		Me.CConf.Text = "Código EAN Conformado"
		Me.CConf.UseVisualStyleBackColor = True
		'
		'CC39
		'
		Me.CC39.AutoSize = True
		Me.CC39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CC39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CC39.Location = New System.Drawing.Point(24, 134)
		Me.CC39.Name = "CC39"
		Me.CC39.Size = New System.Drawing.Size(137, 20)
		Me.CC39.TabIndex = 157
		Me.CC39.Text = "Código Code 39"
		Me.CC39.UseVisualStyleBackColor = True
		'
		'Button6
		'
		Me.Button6.BackColor = System.Drawing.SystemColors.Control
		Me.Button6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button6.Image = My.Resources.Resources.copy24g
		Me.Button6.Location = New System.Drawing.Point(387, 403)
		Me.Button6.Name = "Button6"
		Me.Button6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button6.Size = New System.Drawing.Size(96, 43)
		Me.Button6.TabIndex = 158
		Me.Button6.Text = "&Copiar"
		Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Button6.UseVisualStyleBackColor = False
		'
		'Button2
		'
		Me.Button2.BackColor = System.Drawing.SystemColors.Control
		Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button2.Image = My.Resources.Resources.print24
		Me.Button2.Location = New System.Drawing.Point(693, 403)
		Me.Button2.Name = "Button2"
		Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button2.Size = New System.Drawing.Size(96, 43)
		Me.Button2.TabIndex = 8
		Me.Button2.Text = "&Imprimir"
		Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Button2.UseVisualStyleBackColor = False
		'
		'Button5
		'
		Me.Button5.BackColor = System.Drawing.SystemColors.Control
		Me.Button5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button5.Image = My.Resources.Resources.preview2
		Me.Button5.Location = New System.Drawing.Point(591, 403)
		Me.Button5.Name = "Button5"
		Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button5.Size = New System.Drawing.Size(96, 43)
		Me.Button5.TabIndex = 147
		Me.Button5.Text = "&Vista Previa"
		Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Button5.UseVisualStyleBackColor = False
		'
		'Button4
		'
		Me.Button4.BackColor = System.Drawing.SystemColors.Control
		Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button4.Image = My.Resources.Resources.delete24
		Me.Button4.Location = New System.Drawing.Point(489, 403)
		Me.Button4.Name = "Button4"
		Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button4.Size = New System.Drawing.Size(96, 43)
		Me.Button4.TabIndex = 130
		Me.Button4.Text = "&Borrar / Restaurar"
		Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Button4.UseVisualStyleBackColor = False
		'
		'Button1
		'
		Me.Button1.BackColor = System.Drawing.SystemColors.Control
		Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button1.Image = My.Resources.Resources.floppy
		Me.Button1.Location = New System.Drawing.Point(285, 403)
		Me.Button1.Name = "Button1"
		Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button1.Size = New System.Drawing.Size(96, 43)
		Me.Button1.TabIndex = 7
		Me.Button1.Text = "&Guardar"
		Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Button1.UseVisualStyleBackColor = False
		'
		'imgEAN
		'
		Me.imgEAN.BackColor = System.Drawing.Color.White
		Me.imgEAN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.imgEAN.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgEAN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.imgEAN.Location = New System.Drawing.Point(24, 290)
		Me.imgEAN.Name = "imgEAN"
		Me.imgEAN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.imgEAN.Size = New System.Drawing.Size(412, 99)
		Me.imgEAN.TabIndex = 6
		Me.imgEAN.TabStop = False
		'
		'GenerarCodigoEan
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(905, 513)
		Me.Controls.Add(Me.Button6)
		Me.Controls.Add(Me.CC39)
		Me.Controls.Add(Me.CConf)
		Me.Controls.Add(Me.CEst)
		Me.Controls.Add(Me.Label21)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me.Filas)
		Me.Controls.Add(Me.Columnas)
		Me.Controls.Add(Me.Label19)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.Button2)
		Me.Controls.Add(Me.Button5)
		Me.Controls.Add(Me.Vertical)
		Me.Controls.Add(Me.izquierdo)
		Me.Controls.Add(Me.Horizontal)
		Me.Controls.Add(Me.Superior)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Copias)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Alto)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Button4)
		Me.Controls.Add(Me.CodigoProd)
		Me.Controls.Add(Me.PrecioTotal)
		Me.Controls.Add(Me.CheckBox2)
		Me.Controls.Add(Me.Button3)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.lblLabels25)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.JrBtnNet14)
		Me.Controls.Add(Me.JrBtnNet13)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.imgEAN)
		Me.Controls.Add(Me.txtCodigoBarras)
		Me.Controls.Add(Me.bGenerar)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.SystemColors.AppWorkspace
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 41)
		Me.MaximizeBox = False
		Me.Name = "GenerarCodigoEan"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Imprimir Códigos de Barras"
		CType(Me.Alto, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Copias, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Superior, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Horizontal, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.izquierdo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Vertical, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Filas, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Columnas, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imgEAN, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents ImprimirCodigo As System.Drawing.Printing.PrintDocument
	Public WithEvents imgEAN As System.Windows.Forms.PictureBox

	Public WithEvents Button1 As System.Windows.Forms.Button
	Public WithEvents Button2 As System.Windows.Forms.Button
	Public WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
	Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents lblLabels25 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents PrecioTotal As System.Windows.Forms.TextBox
    Friend WithEvents CodigoProd As System.Windows.Forms.TextBox
	Public WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Public WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Alto As System.Windows.Forms.NumericUpDown
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Copias As System.Windows.Forms.NumericUpDown
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents Superior As System.Windows.Forms.NumericUpDown
	Friend WithEvents Horizontal As System.Windows.Forms.NumericUpDown
	Friend WithEvents izquierdo As System.Windows.Forms.NumericUpDown
	Friend WithEvents Vertical As System.Windows.Forms.NumericUpDown
	Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
	Public WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Filas As System.Windows.Forms.NumericUpDown
	Friend WithEvents Columnas As System.Windows.Forms.NumericUpDown
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents CEst As System.Windows.Forms.RadioButton
	Friend WithEvents CConf As System.Windows.Forms.RadioButton
	Friend WithEvents CC39 As System.Windows.Forms.RadioButton
	Public WithEvents Button6 As System.Windows.Forms.Button
#End Region 
End Class
