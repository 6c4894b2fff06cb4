Partial Class CajaVentas
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CajaVentas))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.JrBtnNet18 = New JRBtnNets.JRBtnNet
        Me.JRBtnNet7 = New JRBtnNets.JRBtnNet
        Me.JRBtnNet8 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet2 = New JRBtnNets.JRBtnNet
        Me.ImagenPic = New System.Windows.Forms.PictureBox
        Me.CodigoCliente = New System.Windows.Forms.TextBox
        Me.BuffCodigo = New System.Windows.Forms.TextBox
        Me.BuffContenido = New System.Windows.Forms.TextBox
        Me.BuffUnidad = New System.Windows.Forms.TextBox
        Me.BuffPrecio = New System.Windows.Forms.TextBox
        Me.BuffPrecioUnidad = New System.Windows.Forms.TextBox
        Me.BuffStock = New System.Windows.Forms.TextBox
        Me.BuffArticulo = New System.Windows.Forms.TextBox
        Me.Porcentaje = New System.Windows.Forms.TextBox
        Me.BuffCantidad = New System.Windows.Forms.TextBox
        Me.CodigoOperacion = New System.Windows.Forms.ComboBox
        Me.BotArticulos = New System.Windows.Forms.Button
        Me.CodigoBarras = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGridView
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Totalizador = New JRBtnNets.JRBtnNet
        Me.JRBtnNet9 = New JRBtnNets.JRBtnNet
        Me.ContadorArticulos = New JRBtnNets.JRBtnNet
        Me.NumeroVenta = New JRBtnNets.JRBtnNet
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet12 = New JRBtnNets.JRBtnNet
        Me.JRBtnNet1 = New JRBtnNets.JRBtnNet
        Me.JRBtnNet5 = New JRBtnNets.JRBtnNet
        Me.labelJR10 = New JRBtnNets.JRBtnNet
        Me.LabelJR11 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet16 = New JRBtnNets.JRBtnNet
        Me.PanelCabecera = New System.Windows.Forms.Panel
        Me.PararEnPrecios = New System.Windows.Forms.CheckBox
        Me.USADolar = New System.Windows.Forms.TextBox
        Me.Dolares = New System.Windows.Forms.CheckBox
        Me.JrBtnNet3 = New JRBtnNets.JRBtnNet
        Me.ImprimirComprobante = New System.Windows.Forms.CheckBox
        Me.ActualizarStock = New System.Windows.Forms.CheckBox
        Me.Vendedores = New JRBtnNets.JRBtnNet
        Me.Logo = New System.Windows.Forms.Label
        Me.ImagenPicLogo = New System.Windows.Forms.PictureBox
        Me.LabelJR22 = New JRBtnNets.JRBtnNet
        Me.ContadorItems = New JRBtnNets.JRBtnNet
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.LabelJR21 = New JRBtnNets.JRBtnNet
        Me.ImprimirPresupuesto = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ListaPrecios = New System.Windows.Forms.ComboBox
        Me.ListaPrec = New System.Windows.Forms.Label
        Me.CmdAdd = New System.Windows.Forms.Button
        Me.DeudaTotal = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Deuda = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.BuscarCliente = New System.Windows.Forms.Button
        Me.DocumCliente = New System.Windows.Forms.TextBox
        Me.Cliente = New System.Windows.Forms.TextBox
        Me.PanelCliente = New System.Windows.Forms.Panel
        Me.PanelPrecios = New System.Windows.Forms.Panel
        Me.PanelPrincipal = New System.Windows.Forms.Panel
        CType(Me.ImagenPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.PanelCabecera.SuspendLayout()
        CType(Me.ImagenPicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCliente.SuspendLayout()
        Me.PanelPrecios.SuspendLayout()
        Me.PanelPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'JrBtnNet18
        '
        Me.JrBtnNet18.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pBasico
        Me.JrBtnNet18.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BordeEsquinaMixto = True
        Me.JrBtnNet18.BotonBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pBorderGraduadoInferior
        Me.JrBtnNet18.BotonBordeBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet18.BotonColor1 = System.Drawing.Color.White
        Me.JrBtnNet18.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JrBtnNet18.BotonColor3 = System.Drawing.Color.DarkGray
        Me.JrBtnNet18.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeAlternado
        Me.JrBtnNet18.BotRedondeo = CType(3, Short)
        Me.JrBtnNet18.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusRect
        Me.JrBtnNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.Función = JRBtnNets.JRBtnNet.FuncConstants.pBoton
        Me.JrBtnNet18.Location = New System.Drawing.Point(445, 3)
        Me.JrBtnNet18.Name = "JrBtnNet18"
        Me.JrBtnNet18.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet18.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet18.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JrBtnNet18.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JrBtnNet18.ShapeAlto = CType(60, Short)
        Me.JrBtnNet18.ShapeAncho = CType(180, Short)
        Me.JrBtnNet18.ShapeBorde = CType(1, Short)
        Me.JrBtnNet18.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet18.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JrBtnNet18.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JrBtnNet18.Size = New System.Drawing.Size(210, 34)
        Me.JrBtnNet18.T3D = JRBtnNets.JRBtnNet.TextConstants.TextWave
        Me.JrBtnNet18.T3DBisel = CType(10, Short)
        Me.JrBtnNet18.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet18.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet18.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet18.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.TabIndex = 11
        Me.JrBtnNet18.Text = "JrBtnNet18"
        Me.JrBtnNet18.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JrBtnNet18.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JrBtnNet18.Texto = "(F7) Modificar ítem"
        Me.JrBtnNet18.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet18.TextoFadeX = CType(0, Short)
        Me.JrBtnNet18.TextoFadeY = CType(0, Short)
        Me.JrBtnNet18.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JrBtnNet18.TextoOrwide = CType(0, Short)
        Me.ToolTip1.SetToolTip(Me.JrBtnNet18, "Modifica la cantidad del item seleccionado con la casilla Cantidad")
        Me.JrBtnNet18.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JrBtnNet18.Value = False
        '
        'JRBtnNet7
        '
        Me.JRBtnNet7.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pBasico
        Me.JRBtnNet7.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet7.BordeEsquinaMixto = True
        Me.JRBtnNet7.BotonBisel = CType(1, Short)
        Me.JRBtnNet7.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pBorderGraduadoInferior
        Me.JRBtnNet7.BotonBordeBisel = CType(1, Short)
        Me.JRBtnNet7.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet7.BotonColor1 = System.Drawing.Color.White
        Me.JRBtnNet7.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JRBtnNet7.BotonColor3 = System.Drawing.Color.DarkGray
        Me.JRBtnNet7.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet7.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeAlternado
        Me.JRBtnNet7.BotRedondeo = CType(3, Short)
        Me.JRBtnNet7.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusRect
        Me.JRBtnNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet7.Función = JRBtnNets.JRBtnNet.FuncConstants.pBoton
        Me.JRBtnNet7.Location = New System.Drawing.Point(230, 41)
        Me.JRBtnNet7.Name = "JRBtnNet7"
        Me.JRBtnNet7.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet7.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet7.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JRBtnNet7.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JRBtnNet7.ShapeAlto = CType(60, Short)
        Me.JRBtnNet7.ShapeAncho = CType(180, Short)
        Me.JRBtnNet7.ShapeBorde = CType(1, Short)
        Me.JRBtnNet7.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet7.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JRBtnNet7.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet7.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JRBtnNet7.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JRBtnNet7.Size = New System.Drawing.Size(210, 34)
        Me.JRBtnNet7.T3D = JRBtnNets.JRBtnNet.TextConstants.TextWave
        Me.JRBtnNet7.T3DBisel = CType(10, Short)
        Me.JRBtnNet7.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet7.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet7.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet7.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet7.TabIndex = 9
        Me.JRBtnNet7.Text = "JRBtnNet7"
        Me.JRBtnNet7.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JRBtnNet7.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JRBtnNet7.Texto = "(F6) Cancelar Todo"
        Me.JRBtnNet7.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JRBtnNet7.TextoFadeX = CType(0, Short)
        Me.JRBtnNet7.TextoFadeY = CType(0, Short)
        Me.JRBtnNet7.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet7.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JRBtnNet7.TextoOrwide = CType(0, Short)
        Me.ToolTip1.SetToolTip(Me.JRBtnNet7, "Elimina Todas las Ventas")
        Me.JRBtnNet7.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JRBtnNet7.Value = False
        '
        'JRBtnNet8
        '
        Me.JRBtnNet8.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pBasico
        Me.JRBtnNet8.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet8.BordeEsquinaMixto = True
        Me.JRBtnNet8.BotonBisel = CType(1, Short)
        Me.JRBtnNet8.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pBorderGraduadoInferior
        Me.JRBtnNet8.BotonBordeBisel = CType(1, Short)
        Me.JRBtnNet8.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet8.BotonColor1 = System.Drawing.Color.White
        Me.JRBtnNet8.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JRBtnNet8.BotonColor3 = System.Drawing.Color.DarkGray
        Me.JRBtnNet8.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet8.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeAlternado
        Me.JRBtnNet8.BotRedondeo = CType(3, Short)
        Me.JRBtnNet8.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusRect
        Me.JRBtnNet8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet8.Función = JRBtnNets.JRBtnNet.FuncConstants.pBoton
        Me.JRBtnNet8.Location = New System.Drawing.Point(230, 3)
        Me.JRBtnNet8.Name = "JRBtnNet8"
        Me.JRBtnNet8.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet8.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet8.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JRBtnNet8.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JRBtnNet8.ShapeAlto = CType(60, Short)
        Me.JRBtnNet8.ShapeAncho = CType(180, Short)
        Me.JRBtnNet8.ShapeBorde = CType(1, Short)
        Me.JRBtnNet8.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet8.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JRBtnNet8.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet8.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JRBtnNet8.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JRBtnNet8.Size = New System.Drawing.Size(210, 34)
        Me.JRBtnNet8.T3D = JRBtnNets.JRBtnNet.TextConstants.TextWave
        Me.JRBtnNet8.T3DBisel = CType(10, Short)
        Me.JRBtnNet8.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet8.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet8.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet8.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet8.TabIndex = 10
        Me.JRBtnNet8.Text = "JRBtnNet8"
        Me.JRBtnNet8.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JRBtnNet8.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JRBtnNet8.Texto = "(F5) Eliminar ítem"
        Me.JRBtnNet8.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JRBtnNet8.TextoFadeX = CType(0, Short)
        Me.JRBtnNet8.TextoFadeY = CType(0, Short)
        Me.JRBtnNet8.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet8.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JRBtnNet8.TextoOrwide = CType(0, Short)
        Me.ToolTip1.SetToolTip(Me.JRBtnNet8, "Elimina la Venta Seleccionada")
        Me.JRBtnNet8.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JRBtnNet8.Value = False
        '
        'JrBtnNet2
        '
        Me.JrBtnNet2.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pBasico
        Me.JrBtnNet2.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.BordeEsquinaMixto = True
        Me.JrBtnNet2.BotonBisel = CType(1, Short)
        Me.JrBtnNet2.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pBorderGraduadoInferior
        Me.JrBtnNet2.BotonBordeBisel = CType(1, Short)
        Me.JrBtnNet2.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet2.BotonColor1 = System.Drawing.Color.White
        Me.JrBtnNet2.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JrBtnNet2.BotonColor3 = System.Drawing.Color.DarkGray
        Me.JrBtnNet2.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeAlternado
        Me.JrBtnNet2.BotRedondeo = CType(3, Short)
        Me.JrBtnNet2.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusRect
        Me.JrBtnNet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.Función = JRBtnNets.JRBtnNet.FuncConstants.pBoton
        Me.JrBtnNet2.Location = New System.Drawing.Point(445, 41)
        Me.JrBtnNet2.Name = "JrBtnNet2"
        Me.JrBtnNet2.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet2.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet2.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JrBtnNet2.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JrBtnNet2.ShapeAlto = CType(60, Short)
        Me.JrBtnNet2.ShapeAncho = CType(180, Short)
        Me.JrBtnNet2.ShapeBorde = CType(1, Short)
        Me.JrBtnNet2.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet2.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JrBtnNet2.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JrBtnNet2.Size = New System.Drawing.Size(210, 34)
        Me.JrBtnNet2.T3D = JRBtnNets.JRBtnNet.TextConstants.TextWave
        Me.JrBtnNet2.T3DBisel = CType(10, Short)
        Me.JrBtnNet2.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet2.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet2.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet2.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.TabIndex = 91
        Me.JrBtnNet2.Text = "JrBtnNet2"
        Me.JrBtnNet2.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JrBtnNet2.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JrBtnNet2.Texto = "(F12) Salir"
        Me.JrBtnNet2.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet2.TextoFadeX = CType(0, Short)
        Me.JrBtnNet2.TextoFadeY = CType(0, Short)
        Me.JrBtnNet2.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JrBtnNet2.TextoOrwide = CType(0, Short)
        Me.ToolTip1.SetToolTip(Me.JrBtnNet2, "Modifica la cantidad del item seleccionado con la casilla Cantidad")
        Me.JrBtnNet2.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JrBtnNet2.Value = False
        '
        'ImagenPic
        '
        Me.ImagenPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImagenPic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImagenPic.Location = New System.Drawing.Point(486, 5)
        Me.ImagenPic.Name = "ImagenPic"
        Me.ImagenPic.Size = New System.Drawing.Size(95, 67)
        Me.ImagenPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImagenPic.TabIndex = 111
        Me.ImagenPic.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ImagenPic, "Clic o tecla ""Z"" para hacer Zoom")
        '
        'CodigoCliente
        '
        Me.CodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodigoCliente.Location = New System.Drawing.Point(67, 21)
        Me.CodigoCliente.Name = "CodigoCliente"
        Me.CodigoCliente.Size = New System.Drawing.Size(76, 26)
        Me.CodigoCliente.TabIndex = 150
        Me.CodigoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.CodigoCliente, "Ingerese Código de Cliente o búsquelo con F8")
        '
        'BuffCodigo
        '
        Me.BuffCodigo.AcceptsReturn = True
        Me.BuffCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.BuffCodigo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BuffCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuffCodigo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BuffCodigo.Location = New System.Drawing.Point(50, 91)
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
        Me.BuffContenido.Location = New System.Drawing.Point(608, 91)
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
        Me.BuffUnidad.Location = New System.Drawing.Point(684, 91)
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
        Me.BuffPrecio.Location = New System.Drawing.Point(914, 91)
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
        Me.BuffPrecioUnidad.Location = New System.Drawing.Point(760, 91)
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
        Me.BuffStock.Location = New System.Drawing.Point(525, 91)
        Me.BuffStock.MaxLength = 0
        Me.BuffStock.Name = "BuffStock"
        Me.BuffStock.ReadOnly = True
        Me.BuffStock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffStock.Size = New System.Drawing.Size(75, 22)
        Me.BuffStock.TabIndex = 29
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
        Me.BuffArticulo.Location = New System.Drawing.Point(188, 91)
        Me.BuffArticulo.MaxLength = 0
        Me.BuffArticulo.Name = "BuffArticulo"
        Me.BuffArticulo.ReadOnly = True
        Me.BuffArticulo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffArticulo.Size = New System.Drawing.Size(332, 22)
        Me.BuffArticulo.TabIndex = 88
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
        Me.Porcentaje.Location = New System.Drawing.Point(216, 51)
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
        Me.BuffCantidad.Location = New System.Drawing.Point(853, 87)
        Me.BuffCantidad.MaxLength = 0
        Me.BuffCantidad.Name = "BuffCantidad"
        Me.BuffCantidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuffCantidad.Size = New System.Drawing.Size(56, 29)
        Me.BuffCantidad.TabIndex = 5
        Me.BuffCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CodigoOperacion
        '
        Me.CodigoOperacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodigoOperacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.CodigoOperacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CodigoOperacion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CodigoOperacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodigoOperacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CodigoOperacion.Items.AddRange(New Object() {"+ SUMA ÍTEM", "- CANCELA ÍTEM", "B BONIFICACIÓN", "C CANCELA BONIFICACIÓN"})
        Me.CodigoOperacion.Location = New System.Drawing.Point(268, 51)
        Me.CodigoOperacion.Name = "CodigoOperacion"
        Me.CodigoOperacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CodigoOperacion.Size = New System.Drawing.Size(187, 21)
        Me.CodigoOperacion.TabIndex = 3
        '
        'BotArticulos
        '
        Me.BotArticulos.BackColor = System.Drawing.SystemColors.Control
        Me.BotArticulos.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotArticulos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotArticulos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotArticulos.Location = New System.Drawing.Point(138, 50)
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
        Me.CodigoBarras.Location = New System.Drawing.Point(17, 51)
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
        Me.Label110.BackColor = System.Drawing.SystemColors.Control
        Me.Label110.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label110.Location = New System.Drawing.Point(5, 92)
        Me.Label110.Name = "Label110"
        Me.Label110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label110.Size = New System.Drawing.Size(41, 13)
        Me.Label110.TabIndex = 41
        Me.Label110.Text = "Buffer"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(234, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(16, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "%"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.SystemColors.Control
        Me.Label111.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label111.Location = New System.Drawing.Point(93, 73)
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
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(595, 73)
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
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(693, 73)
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
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(937, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(43, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Precio"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(760, 69)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(91, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "PrecioXUnidad"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(545, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Stock"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(327, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(52, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Artículo"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(310, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(108, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Código Operación"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(853, 69)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Cantidad"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(33, 31)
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
        Me.DataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGrid1.Location = New System.Drawing.Point(14, 254)
        Me.DataGrid1.MultiSelect = False
        Me.DataGrid1.Name = "DataGrid1"
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGrid1.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid1.Size = New System.Drawing.Size(977, 228)
        Me.DataGrid1.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.Totalizador)
        Me.Panel2.Controls.Add(Me.JrBtnNet2)
        Me.Panel2.Controls.Add(Me.JrBtnNet18)
        Me.Panel2.Controls.Add(Me.JRBtnNet7)
        Me.Panel2.Controls.Add(Me.JRBtnNet8)
        Me.Panel2.Controls.Add(Me.JRBtnNet9)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Panel2.Location = New System.Drawing.Point(0, 486)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel2.Size = New System.Drawing.Size(1008, 80)
        Me.Panel2.TabIndex = 86
        Me.Panel2.TabStop = True
        '
        'Totalizador
        '
        Me.Totalizador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Totalizador.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pBasico
        Me.Totalizador.BackColor = System.Drawing.SystemColors.Control
        Me.Totalizador.BordeEsquinaMixto = True
        Me.Totalizador.BotonBisel = CType(1, Short)
        Me.Totalizador.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.Totalizador.BotonBordeBisel = CType(4, Short)
        Me.Totalizador.BotonBordeMeseta = CType(0, Short)
        Me.Totalizador.BotonColor1 = System.Drawing.Color.OrangeRed
        Me.Totalizador.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Totalizador.BotonColor3 = System.Drawing.Color.OrangeRed
        Me.Totalizador.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.Totalizador.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimple
        Me.Totalizador.BotRedondeo = CType(0, Short)
        Me.Totalizador.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.Totalizador.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Totalizador.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.Totalizador.Location = New System.Drawing.Point(670, 3)
        Me.Totalizador.Name = "Totalizador"
        Me.Totalizador.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Totalizador.SelectGrupo = CType(0, Byte)
        Me.Totalizador.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.Totalizador.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.Totalizador.ShapeAlto = CType(60, Short)
        Me.Totalizador.ShapeAncho = CType(180, Short)
        Me.Totalizador.ShapeBorde = CType(1, Short)
        Me.Totalizador.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Totalizador.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.Totalizador.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Totalizador.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.Totalizador.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.Totalizador.Size = New System.Drawing.Size(328, 71)
        Me.Totalizador.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.Totalizador.T3DBisel = CType(10, Short)
        Me.Totalizador.T3DColorBisel = System.Drawing.Color.Gold
        Me.Totalizador.T3DProfSombra = CType(5, Short)
        Me.Totalizador.T3DSombraColor1 = System.Drawing.Color.Gold
        Me.Totalizador.T3DSombraColor2 = System.Drawing.Color.Black
        Me.Totalizador.TabIndex = 217
        Me.Totalizador.Text = "JRBtnNet6"
        Me.Totalizador.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.Totalizador.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.Totalizador.Texto = "Total $ 100,00"
        Me.Totalizador.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Totalizador.TextoFadeX = CType(0, Short)
        Me.Totalizador.TextoFadeY = CType(0, Short)
        Me.Totalizador.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Totalizador.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.Totalizador.TextoOrwide = CType(0, Short)
        Me.Totalizador.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.Totalizador.Value = False
        '
        'JRBtnNet9
        '
        Me.JRBtnNet9.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pBasico
        Me.JRBtnNet9.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet9.BordeEsquinaMixto = True
        Me.JRBtnNet9.BotonBisel = CType(1, Short)
        Me.JRBtnNet9.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pBorderGraduadoInferior
        Me.JRBtnNet9.BotonBordeBisel = CType(1, Short)
        Me.JRBtnNet9.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet9.BotonColor1 = System.Drawing.Color.White
        Me.JRBtnNet9.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JRBtnNet9.BotonColor3 = System.Drawing.Color.DarkGray
        Me.JRBtnNet9.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet9.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeAlternado
        Me.JRBtnNet9.BotRedondeo = CType(3, Short)
        Me.JRBtnNet9.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusRect
        Me.JRBtnNet9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet9.Función = JRBtnNets.JRBtnNet.FuncConstants.pBoton
        Me.JRBtnNet9.Location = New System.Drawing.Point(14, 3)
        Me.JRBtnNet9.Name = "JRBtnNet9"
        Me.JRBtnNet9.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet9.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet9.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JRBtnNet9.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JRBtnNet9.ShapeAlto = CType(60, Short)
        Me.JRBtnNet9.ShapeAncho = CType(180, Short)
        Me.JRBtnNet9.ShapeBorde = CType(1, Short)
        Me.JRBtnNet9.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet9.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JRBtnNet9.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet9.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JRBtnNet9.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JRBtnNet9.Size = New System.Drawing.Size(210, 71)
        Me.JRBtnNet9.T3D = JRBtnNets.JRBtnNet.TextConstants.TextWave
        Me.JRBtnNet9.T3DBisel = CType(10, Short)
        Me.JRBtnNet9.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet9.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet9.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet9.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet9.TabIndex = 8
        Me.JRBtnNet9.Text = "JRBtnNet9"
        Me.JRBtnNet9.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JRBtnNet9.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JRBtnNet9.Texto = "(F9)  Pago"
        Me.JRBtnNet9.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JRBtnNet9.TextoFadeX = CType(0, Short)
        Me.JRBtnNet9.TextoFadeY = CType(0, Short)
        Me.JRBtnNet9.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet9.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JRBtnNet9.TextoOrwide = CType(0, Short)
        Me.JRBtnNet9.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JRBtnNet9.Value = False
        '
        'ContadorArticulos
        '
        Me.ContadorArticulos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContadorArticulos.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.ContadorArticulos.BackColor = System.Drawing.SystemColors.Control
        Me.ContadorArticulos.BordeEsquinaMixto = True
        Me.ContadorArticulos.BotonBisel = CType(1, Short)
        Me.ContadorArticulos.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.ContadorArticulos.BotonBordeBisel = CType(1, Short)
        Me.ContadorArticulos.BotonBordeMeseta = CType(0, Short)
        Me.ContadorArticulos.BotonColor1 = System.Drawing.Color.White
        Me.ContadorArticulos.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ContadorArticulos.BotonColor3 = System.Drawing.Color.Silver
        Me.ContadorArticulos.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.ContadorArticulos.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.ContadorArticulos.BotRedondeo = CType(2, Short)
        Me.ContadorArticulos.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusRectEsquina
        Me.ContadorArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContadorArticulos.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.ContadorArticulos.Location = New System.Drawing.Point(574, 40)
        Me.ContadorArticulos.Name = "ContadorArticulos"
        Me.ContadorArticulos.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ContadorArticulos.SelectGrupo = CType(0, Byte)
        Me.ContadorArticulos.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.ContadorArticulos.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.ContadorArticulos.ShapeAlto = CType(60, Short)
        Me.ContadorArticulos.ShapeAncho = CType(180, Short)
        Me.ContadorArticulos.ShapeBorde = CType(1, Short)
        Me.ContadorArticulos.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ContadorArticulos.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.ContadorArticulos.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ContadorArticulos.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.ContadorArticulos.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.ContadorArticulos.Size = New System.Drawing.Size(187, 22)
        Me.ContadorArticulos.T3D = JRBtnNets.JRBtnNet.TextConstants.TextWave
        Me.ContadorArticulos.T3DBisel = CType(10, Short)
        Me.ContadorArticulos.T3DColorBisel = System.Drawing.Color.White
        Me.ContadorArticulos.T3DProfSombra = CType(7, Short)
        Me.ContadorArticulos.T3DSombraColor1 = System.Drawing.Color.Black
        Me.ContadorArticulos.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.ContadorArticulos.TabIndex = 107
        Me.ContadorArticulos.TabStop = False
        Me.ContadorArticulos.Text = "JrBtnNet13"
        Me.ContadorArticulos.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.ContadorArticulos.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.ContadorArticulos.Texto = "Artículos: 000"
        Me.ContadorArticulos.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ContadorArticulos.TextoFadeX = CType(0, Short)
        Me.ContadorArticulos.TextoFadeY = CType(0, Short)
        Me.ContadorArticulos.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContadorArticulos.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.ContadorArticulos.TextoOrwide = CType(0, Short)
        Me.ContadorArticulos.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.ContadorArticulos.Value = False
        '
        'NumeroVenta
        '
        Me.NumeroVenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumeroVenta.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.NumeroVenta.BackColor = System.Drawing.SystemColors.Control
        Me.NumeroVenta.BordeEsquinaMixto = True
        Me.NumeroVenta.BotonBisel = CType(1, Short)
        Me.NumeroVenta.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.NumeroVenta.BotonBordeBisel = CType(1, Short)
        Me.NumeroVenta.BotonBordeMeseta = CType(0, Short)
        Me.NumeroVenta.BotonColor1 = System.Drawing.Color.White
        Me.NumeroVenta.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.NumeroVenta.BotonColor3 = System.Drawing.Color.Silver
        Me.NumeroVenta.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.NumeroVenta.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.NumeroVenta.BotRedondeo = CType(2, Short)
        Me.NumeroVenta.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusRectEsquina
        Me.NumeroVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumeroVenta.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.NumeroVenta.Location = New System.Drawing.Point(590, 8)
        Me.NumeroVenta.Name = "NumeroVenta"
        Me.NumeroVenta.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NumeroVenta.SelectGrupo = CType(0, Byte)
        Me.NumeroVenta.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.NumeroVenta.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.NumeroVenta.ShapeAlto = CType(60, Short)
        Me.NumeroVenta.ShapeAncho = CType(180, Short)
        Me.NumeroVenta.ShapeBorde = CType(1, Short)
        Me.NumeroVenta.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NumeroVenta.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.NumeroVenta.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.NumeroVenta.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.NumeroVenta.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.NumeroVenta.Size = New System.Drawing.Size(193, 27)
        Me.NumeroVenta.T3D = JRBtnNets.JRBtnNet.TextConstants.TextWave
        Me.NumeroVenta.T3DBisel = CType(10, Short)
        Me.NumeroVenta.T3DColorBisel = System.Drawing.Color.White
        Me.NumeroVenta.T3DProfSombra = CType(7, Short)
        Me.NumeroVenta.T3DSombraColor1 = System.Drawing.Color.Black
        Me.NumeroVenta.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.NumeroVenta.TabIndex = 106
        Me.NumeroVenta.TabStop = False
        Me.NumeroVenta.Text = "JrBtnNet15"
        Me.NumeroVenta.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.NumeroVenta.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.NumeroVenta.Texto = "Venta N°: 000000"
        Me.NumeroVenta.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NumeroVenta.TextoFadeX = CType(0, Short)
        Me.NumeroVenta.TextoFadeY = CType(0, Short)
        Me.NumeroVenta.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumeroVenta.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.NumeroVenta.TextoOrwide = CType(0, Short)
        Me.NumeroVenta.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.NumeroVenta.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.JrBtnNet14.Location = New System.Drawing.Point(923, 38)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JrBtnNet14.Size = New System.Drawing.Size(71, 29)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 105
        Me.JrBtnNet14.TabStop = False
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JrBtnNet14.Texto = "Enter"
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JrBtnNet14.Value = False
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.JrBtnNet13.Location = New System.Drawing.Point(821, 38)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JrBtnNet13.Size = New System.Drawing.Size(108, 29)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 103
        Me.JrBtnNet13.TabStop = False
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JrBtnNet13.Texto = "Ctl (K, N)"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet12
        '
        Me.JrBtnNet12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet12.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.JrBtnNet12.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BordeEsquinaMixto = True
        Me.JrBtnNet12.BotonBisel = CType(1, Short)
        Me.JrBtnNet12.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.JrBtnNet12.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet12.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet12.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet12.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet12.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.JrBtnNet12.BotRedondeo = CType(0, Short)
        Me.JrBtnNet12.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.JrBtnNet12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.JrBtnNet12.Location = New System.Drawing.Point(751, 38)
        Me.JrBtnNet12.Name = "JrBtnNet12"
        Me.JrBtnNet12.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet12.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet12.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JrBtnNet12.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JrBtnNet12.ShapeAlto = CType(60, Short)
        Me.JrBtnNet12.ShapeAncho = CType(180, Short)
        Me.JrBtnNet12.ShapeBorde = CType(1, Short)
        Me.JrBtnNet12.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet12.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JrBtnNet12.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JrBtnNet12.Size = New System.Drawing.Size(77, 29)
        Me.JrBtnNet12.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.JrBtnNet12.T3DBisel = CType(10, Short)
        Me.JrBtnNet12.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet12.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet12.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet12.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.TabIndex = 101
        Me.JrBtnNet12.TabStop = False
        Me.JrBtnNet12.Text = "JrBtnNet12"
        Me.JrBtnNet12.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JrBtnNet12.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JrBtnNet12.Texto = "Ctl P"
        Me.JrBtnNet12.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet12.TextoFadeX = CType(0, Short)
        Me.JrBtnNet12.TextoFadeY = CType(0, Short)
        Me.JrBtnNet12.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JrBtnNet12.TextoOrwide = CType(0, Short)
        Me.JrBtnNet12.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JrBtnNet12.Value = False
        '
        'JRBtnNet1
        '
        Me.JRBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.JRBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.BordeEsquinaMixto = True
        Me.JRBtnNet1.BotonBisel = CType(1, Short)
        Me.JRBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.JRBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JRBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JRBtnNet1.BotonColor2 = System.Drawing.Color.White
        Me.JRBtnNet1.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeAlternado
        Me.JRBtnNet1.BotRedondeo = CType(0, Short)
        Me.JRBtnNet1.Dock = System.Windows.Forms.DockStyle.Top
        Me.JRBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.JRBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.JRBtnNet1.Location = New System.Drawing.Point(0, 0)
        Me.JRBtnNet1.Name = "JRBtnNet1"
        Me.JRBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JRBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JRBtnNet1.ShapeAlto = CType(60, Short)
        Me.JRBtnNet1.ShapeAncho = CType(180, Short)
        Me.JRBtnNet1.ShapeBorde = CType(1, Short)
        Me.JRBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JRBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JRBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JRBtnNet1.Size = New System.Drawing.Size(1008, 36)
        Me.JRBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.JRBtnNet1.T3DBisel = CType(10, Short)
        Me.JRBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet1.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.TabIndex = 80
        Me.JRBtnNet1.Text = "JRBtnNet1"
        Me.JRBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JRBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JRBtnNet1.Texto = "Ventas Caja Nº 1"
        Me.JRBtnNet1.TextoColor = System.Drawing.Color.White
        Me.JRBtnNet1.TextoFadeX = CType(0, Short)
        Me.JRBtnNet1.TextoFadeY = CType(0, Short)
        Me.JRBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JRBtnNet1.TextoOrwide = CType(0, Short)
        Me.JRBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JRBtnNet1.Value = False
        '
        'JRBtnNet5
        '
        Me.JRBtnNet5.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.JRBtnNet5.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet5.BordeEsquinaMixto = True
        Me.JRBtnNet5.BotonBisel = CType(1, Short)
        Me.JRBtnNet5.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.JRBtnNet5.BotonBordeBisel = CType(0, Short)
        Me.JRBtnNet5.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet5.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JRBtnNet5.BotonColor2 = System.Drawing.Color.White
        Me.JRBtnNet5.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JRBtnNet5.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet5.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.JRBtnNet5.BotRedondeo = CType(0, Short)
        Me.JRBtnNet5.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.JRBtnNet5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet5.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.JRBtnNet5.Location = New System.Drawing.Point(-3, 6)
        Me.JRBtnNet5.Name = "JRBtnNet5"
        Me.JRBtnNet5.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet5.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet5.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JRBtnNet5.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JRBtnNet5.ShapeAlto = CType(60, Short)
        Me.JRBtnNet5.ShapeAncho = CType(180, Short)
        Me.JRBtnNet5.ShapeBorde = CType(1, Short)
        Me.JRBtnNet5.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet5.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JRBtnNet5.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet5.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JRBtnNet5.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JRBtnNet5.Size = New System.Drawing.Size(179, 23)
        Me.JRBtnNet5.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.JRBtnNet5.T3DBisel = CType(10, Short)
        Me.JRBtnNet5.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet5.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet5.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JRBtnNet5.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet5.TabIndex = 82
        Me.JRBtnNet5.TabStop = False
        Me.JRBtnNet5.Text = "JRBtnNet5"
        Me.JRBtnNet5.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xLeft
        Me.JRBtnNet5.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JRBtnNet5.Texto = "Enter , Ctl L, Esc"
        Me.JRBtnNet5.TextoColor = System.Drawing.Color.White
        Me.JRBtnNet5.TextoFadeX = CType(0, Short)
        Me.JRBtnNet5.TextoFadeY = CType(0, Short)
        Me.JRBtnNet5.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet5.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JRBtnNet5.TextoOrwide = CType(0, Short)
        Me.JRBtnNet5.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JRBtnNet5.Value = False
        '
        'labelJR10
        '
        Me.labelJR10.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.labelJR10.BackColor = System.Drawing.SystemColors.Control
        Me.labelJR10.BordeEsquinaMixto = True
        Me.labelJR10.BotonBisel = CType(1, Short)
        Me.labelJR10.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.labelJR10.BotonBordeBisel = CType(0, Short)
        Me.labelJR10.BotonBordeMeseta = CType(0, Short)
        Me.labelJR10.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.labelJR10.BotonColor2 = System.Drawing.Color.White
        Me.labelJR10.BotonColor3 = System.Drawing.SystemColors.Control
        Me.labelJR10.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.labelJR10.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.labelJR10.BotRedondeo = CType(0, Short)
        Me.labelJR10.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.labelJR10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelJR10.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.labelJR10.Location = New System.Drawing.Point(179, 8)
        Me.labelJR10.Name = "labelJR10"
        Me.labelJR10.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.labelJR10.SelectGrupo = CType(0, Byte)
        Me.labelJR10.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.labelJR10.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.labelJR10.ShapeAlto = CType(60, Short)
        Me.labelJR10.ShapeAncho = CType(180, Short)
        Me.labelJR10.ShapeBorde = CType(1, Short)
        Me.labelJR10.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.labelJR10.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.labelJR10.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.labelJR10.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.labelJR10.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.labelJR10.Size = New System.Drawing.Size(105, 24)
        Me.labelJR10.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.labelJR10.T3DBisel = CType(10, Short)
        Me.labelJR10.T3DColorBisel = System.Drawing.Color.White
        Me.labelJR10.T3DProfSombra = CType(7, Short)
        Me.labelJR10.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labelJR10.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.labelJR10.TabIndex = 87
        Me.labelJR10.TabStop = False
        Me.labelJR10.Text = "JrBtnNet10"
        Me.labelJR10.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.labelJR10.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.labelJR10.Texto = "Ctl (%, /)"
        Me.labelJR10.TextoColor = System.Drawing.Color.White
        Me.labelJR10.TextoFadeX = CType(0, Short)
        Me.labelJR10.TextoFadeY = CType(0, Short)
        Me.labelJR10.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelJR10.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.labelJR10.TextoOrwide = CType(0, Short)
        Me.labelJR10.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.labelJR10.Value = False
        '
        'LabelJR11
        '
        Me.LabelJR11.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.LabelJR11.BackColor = System.Drawing.SystemColors.Control
        Me.LabelJR11.BordeEsquinaMixto = True
        Me.LabelJR11.BotonBisel = CType(1, Short)
        Me.LabelJR11.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.LabelJR11.BotonBordeBisel = CType(0, Short)
        Me.LabelJR11.BotonBordeMeseta = CType(0, Short)
        Me.LabelJR11.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelJR11.BotonColor2 = System.Drawing.Color.White
        Me.LabelJR11.BotonColor3 = System.Drawing.SystemColors.Control
        Me.LabelJR11.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.LabelJR11.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.LabelJR11.BotRedondeo = CType(0, Short)
        Me.LabelJR11.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.LabelJR11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJR11.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.LabelJR11.Location = New System.Drawing.Point(273, 8)
        Me.LabelJR11.Name = "LabelJR11"
        Me.LabelJR11.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelJR11.SelectGrupo = CType(0, Byte)
        Me.LabelJR11.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.LabelJR11.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.LabelJR11.ShapeAlto = CType(60, Short)
        Me.LabelJR11.ShapeAncho = CType(180, Short)
        Me.LabelJR11.ShapeBorde = CType(1, Short)
        Me.LabelJR11.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelJR11.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.LabelJR11.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelJR11.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.LabelJR11.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.LabelJR11.Size = New System.Drawing.Size(151, 24)
        Me.LabelJR11.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.LabelJR11.T3DBisel = CType(10, Short)
        Me.LabelJR11.T3DColorBisel = System.Drawing.Color.White
        Me.LabelJR11.T3DProfSombra = CType(7, Short)
        Me.LabelJR11.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelJR11.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.LabelJR11.TabIndex = 99
        Me.LabelJR11.TabStop = False
        Me.LabelJR11.Text = "JrBtnNet11"
        Me.LabelJR11.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.LabelJR11.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.LabelJR11.Texto = "Ctl (+, -, B, C)"
        Me.LabelJR11.TextoColor = System.Drawing.Color.White
        Me.LabelJR11.TextoFadeX = CType(0, Short)
        Me.LabelJR11.TextoFadeY = CType(0, Short)
        Me.LabelJR11.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJR11.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.LabelJR11.TextoOrwide = CType(0, Short)
        Me.LabelJR11.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.LabelJR11.Value = False
        '
        'JrBtnNet16
        '
        Me.JrBtnNet16.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.JrBtnNet16.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.BordeEsquinaMixto = True
        Me.JrBtnNet16.BotonBisel = CType(1, Short)
        Me.JrBtnNet16.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.JrBtnNet16.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet16.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet16.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet16.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet16.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeAlternado
        Me.JrBtnNet16.BotRedondeo = CType(0, Short)
        Me.JrBtnNet16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet16.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.JrBtnNet16.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.JrBtnNet16.Location = New System.Drawing.Point(0, 566)
        Me.JrBtnNet16.Name = "JrBtnNet16"
        Me.JrBtnNet16.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet16.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet16.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JrBtnNet16.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JrBtnNet16.ShapeAlto = CType(60, Short)
        Me.JrBtnNet16.ShapeAncho = CType(180, Short)
        Me.JrBtnNet16.ShapeBorde = CType(1, Short)
        Me.JrBtnNet16.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet16.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JrBtnNet16.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JrBtnNet16.Size = New System.Drawing.Size(1008, 35)
        Me.JrBtnNet16.T3D = JRBtnNets.JRBtnNet.TextConstants.TextRelieveSombraRight
        Me.JrBtnNet16.T3DBisel = CType(30, Short)
        Me.JrBtnNet16.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet16.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet16.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet16.T3DSombraColor2 = System.Drawing.Color.White
        Me.JrBtnNet16.TabIndex = 109
        Me.JrBtnNet16.Text = "JrBtnNet16"
        Me.JrBtnNet16.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JrBtnNet16.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JrBtnNet16.Texto = "Mensaje"
        Me.JrBtnNet16.TextoColor = System.Drawing.Color.DarkRed
        Me.JrBtnNet16.TextoFadeX = CType(0, Short)
        Me.JrBtnNet16.TextoFadeY = CType(0, Short)
        Me.JrBtnNet16.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.JrBtnNet16.TextoOrwide = CType(0, Short)
        Me.JrBtnNet16.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.JrBtnNet16.Value = False
        '
        'PanelCabecera
        '
        Me.PanelCabecera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCabecera.BackColor = System.Drawing.SystemColors.Control
        Me.PanelCabecera.Controls.Add(Me.PararEnPrecios)
        Me.PanelCabecera.Controls.Add(Me.USADolar)
        Me.PanelCabecera.Controls.Add(Me.Dolares)
        Me.PanelCabecera.Controls.Add(Me.JrBtnNet3)
        Me.PanelCabecera.Controls.Add(Me.ImprimirComprobante)
        Me.PanelCabecera.Controls.Add(Me.ActualizarStock)
        Me.PanelCabecera.Controls.Add(Me.Vendedores)
        Me.PanelCabecera.Controls.Add(Me.Logo)
        Me.PanelCabecera.Controls.Add(Me.ImagenPicLogo)
        Me.PanelCabecera.Controls.Add(Me.LabelJR22)
        Me.PanelCabecera.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelCabecera.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 36)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PanelCabecera.Size = New System.Drawing.Size(1008, 54)
        Me.PanelCabecera.TabIndex = 110
        Me.PanelCabecera.TabStop = True
        '
        'PararEnPrecios
        '
        Me.PararEnPrecios.AutoSize = True
        Me.PararEnPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PararEnPrecios.Location = New System.Drawing.Point(182, 4)
        Me.PararEnPrecios.Name = "PararEnPrecios"
        Me.PararEnPrecios.Size = New System.Drawing.Size(140, 17)
        Me.PararEnPrecios.TabIndex = 176
        Me.PararEnPrecios.Text = "Parar en Precio (F2)"
        Me.PararEnPrecios.UseVisualStyleBackColor = True
        '
        'USADolar
        '
        Me.USADolar.BackColor = System.Drawing.Color.LightGreen
        Me.USADolar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.USADolar.Location = New System.Drawing.Point(258, 26)
        Me.USADolar.Name = "USADolar"
        Me.USADolar.Size = New System.Drawing.Size(49, 20)
        Me.USADolar.TabIndex = 175
        Me.USADolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dolares
        '
        Me.Dolares.AutoSize = True
        Me.Dolares.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dolares.Location = New System.Drawing.Point(128, 26)
        Me.Dolares.Name = "Dolares"
        Me.Dolares.Size = New System.Drawing.Size(131, 17)
        Me.Dolares.TabIndex = 174
        Me.Dolares.Text = "Precio en Dolares:"
        Me.Dolares.UseVisualStyleBackColor = True
        '
        'JrBtnNet3
        '
        Me.JrBtnNet3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet3.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pBasico
        Me.JrBtnNet3.BordeEsquinaMixto = True
        Me.JrBtnNet3.BotonBisel = CType(3, Short)
        Me.JrBtnNet3.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pBorderCuadradoInferior
        Me.JrBtnNet3.BotonBordeBisel = CType(3, Short)
        Me.JrBtnNet3.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet3.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet3.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet3.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet3.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleInv
        Me.JrBtnNet3.BotRedondeo = CType(10, Short)
        Me.JrBtnNet3.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.JrBtnNet3.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.Función = JRBtnNets.JRBtnNet.FuncConstants.pBoton
        Me.JrBtnNet3.Location = New System.Drawing.Point(952, 3)
        Me.JrBtnNet3.Name = "JrBtnNet3"
        Me.JrBtnNet3.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet3.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet3.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.JrBtnNet3.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.JrBtnNet3.ShapeAlto = CType(60, Short)
        Me.JrBtnNet3.ShapeAncho = CType(180, Short)
        Me.JrBtnNet3.ShapeBorde = CType(1, Short)
        Me.JrBtnNet3.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet3.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.JrBtnNet3.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.JrBtnNet3.Size = New System.Drawing.Size(48, 46)
        Me.JrBtnNet3.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.JrBtnNet3.T3DBisel = CType(10, Short)
        Me.JrBtnNet3.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet3.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet3.T3DSombraColor1 = System.Drawing.Color.Red
        Me.JrBtnNet3.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.TabIndex = 14
        Me.JrBtnNet3.Text = "JrBtnNet3"
        Me.JrBtnNet3.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.JrBtnNet3.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.JrBtnNet3.Texto = "?"
        Me.JrBtnNet3.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.TextoFadeX = CType(-1, Short)
        Me.JrBtnNet3.TextoFadeY = CType(-4, Short)
        Me.JrBtnNet3.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToLeft
        Me.JrBtnNet3.TextoOrwide = CType(0, Short)
        Me.JrBtnNet3.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pDn3D
        Me.JrBtnNet3.Value = False
        '
        'ImprimirComprobante
        '
        Me.ImprimirComprobante.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ImprimirComprobante.AutoSize = True
        Me.ImprimirComprobante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImprimirComprobante.Location = New System.Drawing.Point(3, 6)
        Me.ImprimirComprobante.Name = "ImprimirComprobante"
        Me.ImprimirComprobante.Size = New System.Drawing.Size(173, 17)
        Me.ImprimirComprobante.TabIndex = 133
        Me.ImprimirComprobante.Text = "Imprimir Comprobante (F1)"
        Me.ImprimirComprobante.UseVisualStyleBackColor = True
        '
        'ActualizarStock
        '
        Me.ActualizarStock.AutoSize = True
        Me.ActualizarStock.Enabled = False
        Me.ActualizarStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActualizarStock.Location = New System.Drawing.Point(3, 26)
        Me.ActualizarStock.Name = "ActualizarStock"
        Me.ActualizarStock.Size = New System.Drawing.Size(119, 17)
        Me.ActualizarStock.TabIndex = 132
        Me.ActualizarStock.Text = "Actualizar Stock"
        Me.ActualizarStock.UseVisualStyleBackColor = True
        '
        'Vendedores
        '
        Me.Vendedores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Vendedores.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pBasico
        Me.Vendedores.BackColor = System.Drawing.SystemColors.Control
        Me.Vendedores.BordeEsquinaMixto = True
        Me.Vendedores.BotonBisel = CType(1, Short)
        Me.Vendedores.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pBorderGraduadoInferior
        Me.Vendedores.BotonBordeBisel = CType(1, Short)
        Me.Vendedores.BotonBordeMeseta = CType(0, Short)
        Me.Vendedores.BotonColor1 = System.Drawing.Color.White
        Me.Vendedores.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Vendedores.BotonColor3 = System.Drawing.Color.DarkGray
        Me.Vendedores.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.Vendedores.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeAlternado
        Me.Vendedores.BotRedondeo = CType(3, Short)
        Me.Vendedores.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusRect
        Me.Vendedores.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vendedores.Función = JRBtnNets.JRBtnNet.FuncConstants.pBoton
        Me.Vendedores.Location = New System.Drawing.Point(592, 3)
        Me.Vendedores.Name = "Vendedores"
        Me.Vendedores.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Vendedores.SelectGrupo = CType(0, Byte)
        Me.Vendedores.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.Vendedores.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.Vendedores.ShapeAlto = CType(60, Short)
        Me.Vendedores.ShapeAncho = CType(180, Short)
        Me.Vendedores.ShapeBorde = CType(1, Short)
        Me.Vendedores.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Vendedores.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.Vendedores.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Vendedores.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.Vendedores.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.Vendedores.Size = New System.Drawing.Size(352, 40)
        Me.Vendedores.T3D = JRBtnNets.JRBtnNet.TextConstants.TextWave
        Me.Vendedores.T3DBisel = CType(10, Short)
        Me.Vendedores.T3DColorBisel = System.Drawing.Color.White
        Me.Vendedores.T3DProfSombra = CType(7, Short)
        Me.Vendedores.T3DSombraColor1 = System.Drawing.Color.Black
        Me.Vendedores.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Vendedores.TabIndex = 13
        Me.Vendedores.Text = "JRBtnNet3"
        Me.Vendedores.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.Vendedores.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.Vendedores.Texto = "(F4) Vendedor N°:"
        Me.Vendedores.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Vendedores.TextoFadeX = CType(0, Short)
        Me.Vendedores.TextoFadeY = CType(0, Short)
        Me.Vendedores.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vendedores.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.Vendedores.TextoOrwide = CType(0, Short)
        Me.Vendedores.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.Vendedores.Value = False
        '
        'Logo
        '
        Me.Logo.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Logo.Location = New System.Drawing.Point(390, 4)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(198, 43)
        Me.Logo.TabIndex = 113
        Me.Logo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImagenPicLogo
        '
        Me.ImagenPicLogo.Location = New System.Drawing.Point(381, 0)
        Me.ImagenPicLogo.Name = "ImagenPicLogo"
        Me.ImagenPicLogo.Size = New System.Drawing.Size(205, 51)
        Me.ImagenPicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImagenPicLogo.TabIndex = 173
        Me.ImagenPicLogo.TabStop = False
        Me.ImagenPicLogo.Visible = False
        '
        'LabelJR22
        '
        Me.LabelJR22.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.LabelJR22.BackColor = System.Drawing.SystemColors.Control
        Me.LabelJR22.BordeEsquinaMixto = True
        Me.LabelJR22.BotonBisel = CType(1, Short)
        Me.LabelJR22.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.LabelJR22.BotonBordeBisel = CType(0, Short)
        Me.LabelJR22.BotonBordeMeseta = CType(0, Short)
        Me.LabelJR22.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelJR22.BotonColor2 = System.Drawing.Color.White
        Me.LabelJR22.BotonColor3 = System.Drawing.SystemColors.Control
        Me.LabelJR22.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.LabelJR22.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.LabelJR22.BotRedondeo = CType(0, Short)
        Me.LabelJR22.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.LabelJR22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJR22.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.LabelJR22.Location = New System.Drawing.Point(299, 26)
        Me.LabelJR22.Name = "LabelJR22"
        Me.LabelJR22.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelJR22.SelectGrupo = CType(0, Byte)
        Me.LabelJR22.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.LabelJR22.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.LabelJR22.ShapeAlto = CType(60, Short)
        Me.LabelJR22.ShapeAncho = CType(180, Short)
        Me.LabelJR22.ShapeBorde = CType(1, Short)
        Me.LabelJR22.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelJR22.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.LabelJR22.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelJR22.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.LabelJR22.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.LabelJR22.Size = New System.Drawing.Size(76, 22)
        Me.LabelJR22.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.LabelJR22.T3DBisel = CType(10, Short)
        Me.LabelJR22.T3DColorBisel = System.Drawing.Color.White
        Me.LabelJR22.T3DProfSombra = CType(7, Short)
        Me.LabelJR22.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelJR22.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.LabelJR22.TabIndex = 177
        Me.LabelJR22.TabStop = False
        Me.LabelJR22.Text = "JrBtnNet20"
        Me.LabelJR22.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.LabelJR22.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.LabelJR22.Texto = "Ctl-D"
        Me.LabelJR22.TextoColor = System.Drawing.Color.White
        Me.LabelJR22.TextoFadeX = CType(0, Short)
        Me.LabelJR22.TextoFadeY = CType(0, Short)
        Me.LabelJR22.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJR22.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.LabelJR22.TextoOrwide = CType(0, Short)
        Me.LabelJR22.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.LabelJR22.Value = False
        '
        'ContadorItems
        '
        Me.ContadorItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContadorItems.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.ContadorItems.BackColor = System.Drawing.SystemColors.Control
        Me.ContadorItems.BordeEsquinaMixto = True
        Me.ContadorItems.BotonBisel = CType(1, Short)
        Me.ContadorItems.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.ContadorItems.BotonBordeBisel = CType(1, Short)
        Me.ContadorItems.BotonBordeMeseta = CType(0, Short)
        Me.ContadorItems.BotonColor1 = System.Drawing.Color.White
        Me.ContadorItems.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ContadorItems.BotonColor3 = System.Drawing.Color.Silver
        Me.ContadorItems.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.ContadorItems.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.ContadorItems.BotRedondeo = CType(2, Short)
        Me.ContadorItems.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusRectEsquina
        Me.ContadorItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContadorItems.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.ContadorItems.Location = New System.Drawing.Point(784, 10)
        Me.ContadorItems.Name = "ContadorItems"
        Me.ContadorItems.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ContadorItems.SelectGrupo = CType(0, Byte)
        Me.ContadorItems.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.ContadorItems.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.ContadorItems.ShapeAlto = CType(60, Short)
        Me.ContadorItems.ShapeAncho = CType(180, Short)
        Me.ContadorItems.ShapeBorde = CType(1, Short)
        Me.ContadorItems.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ContadorItems.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.ContadorItems.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ContadorItems.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.ContadorItems.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.ContadorItems.Size = New System.Drawing.Size(124, 22)
        Me.ContadorItems.T3D = JRBtnNets.JRBtnNet.TextConstants.TextWave
        Me.ContadorItems.T3DBisel = CType(10, Short)
        Me.ContadorItems.T3DColorBisel = System.Drawing.Color.White
        Me.ContadorItems.T3DProfSombra = CType(7, Short)
        Me.ContadorItems.T3DSombraColor1 = System.Drawing.Color.Black
        Me.ContadorItems.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.ContadorItems.TabIndex = 112
        Me.ContadorItems.TabStop = False
        Me.ContadorItems.Text = "JrBtnNet13"
        Me.ContadorItems.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.ContadorItems.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.ContadorItems.Texto = "Ítems: 000"
        Me.ContadorItems.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ContadorItems.TextoFadeX = CType(0, Short)
        Me.ContadorItems.TextoFadeY = CType(0, Short)
        Me.ContadorItems.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContadorItems.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.ContadorItems.TextoOrwide = CType(0, Short)
        Me.ContadorItems.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.ContadorItems.Value = False
        '
        'SerialPort1
        '
        '
        'LabelJR21
        '
        Me.LabelJR21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelJR21.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.pTresD
        Me.LabelJR21.BackColor = System.Drawing.SystemColors.Control
        Me.LabelJR21.BordeEsquinaMixto = True
        Me.LabelJR21.BotonBisel = CType(1, Short)
        Me.LabelJR21.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.pSinBorde
        Me.LabelJR21.BotonBordeBisel = CType(0, Short)
        Me.LabelJR21.BotonBordeMeseta = CType(0, Short)
        Me.LabelJR21.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelJR21.BotonColor2 = System.Drawing.Color.White
        Me.LabelJR21.BotonColor3 = System.Drawing.SystemColors.Control
        Me.LabelJR21.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.LabelJR21.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeSimpleSegunTexto
        Me.LabelJR21.BotRedondeo = CType(0, Short)
        Me.LabelJR21.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.FocusNone
        Me.LabelJR21.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJR21.Función = JRBtnNets.JRBtnNet.FuncConstants.tTexto
        Me.LabelJR21.Location = New System.Drawing.Point(430, 6)
        Me.LabelJR21.Name = "LabelJR21"
        Me.LabelJR21.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelJR21.SelectGrupo = CType(0, Byte)
        Me.LabelJR21.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.xCenter
        Me.LabelJR21.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.yMid
        Me.LabelJR21.ShapeAlto = CType(60, Short)
        Me.LabelJR21.ShapeAncho = CType(180, Short)
        Me.LabelJR21.ShapeBorde = CType(1, Short)
        Me.LabelJR21.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelJR21.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.LabelJR21.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelJR21.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCruzada
        Me.LabelJR21.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.pRectangulo
        Me.LabelJR21.Size = New System.Drawing.Size(56, 33)
        Me.LabelJR21.T3D = JRBtnNets.JRBtnNet.TextConstants.TextSombra3D
        Me.LabelJR21.T3DBisel = CType(10, Short)
        Me.LabelJR21.T3DColorBisel = System.Drawing.Color.White
        Me.LabelJR21.T3DProfSombra = CType(7, Short)
        Me.LabelJR21.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelJR21.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.LabelJR21.TabIndex = 113
        Me.LabelJR21.TabStop = False
        Me.LabelJR21.Text = "JrBtnNet21"
        Me.LabelJR21.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.xCentrado
        Me.LabelJR21.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.yMid
        Me.LabelJR21.Texto = "Ctl Z"
        Me.LabelJR21.TextoColor = System.Drawing.Color.White
        Me.LabelJR21.TextoFadeX = CType(0, Short)
        Me.LabelJR21.TextoFadeY = CType(0, Short)
        Me.LabelJR21.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJR21.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ToRight
        Me.LabelJR21.TextoOrwide = CType(0, Short)
        Me.LabelJR21.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.pUp3D
        Me.LabelJR21.Value = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.ShowHelp = True
        Me.PrintDialog1.UseEXDialog = True
        '
        'ListaPrecios
        '
        Me.ListaPrecios.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListaPrecios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListaPrecios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListaPrecios.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ListaPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaPrecios.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaPrecios.Items.AddRange(New Object() {"Lista 1", "Lista 2", "Lista 3"})
        Me.ListaPrecios.Location = New System.Drawing.Point(3, 23)
        Me.ListaPrecios.Name = "ListaPrecios"
        Me.ListaPrecios.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaPrecios.Size = New System.Drawing.Size(100, 21)
        Me.ListaPrecios.TabIndex = 162
        '
        'ListaPrec
        '
        Me.ListaPrec.AutoSize = True
        Me.ListaPrec.BackColor = System.Drawing.SystemColors.Control
        Me.ListaPrec.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaPrec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaPrec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ListaPrec.Location = New System.Drawing.Point(3, 5)
        Me.ListaPrec.Name = "ListaPrec"
        Me.ListaPrec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaPrec.Size = New System.Drawing.Size(98, 13)
        Me.ListaPrec.TabIndex = 163
        Me.ListaPrec.Text = "Lista de Precios"
        '
        'CmdAdd
        '
        Me.CmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAdd.Location = New System.Drawing.Point(789, 19)
        Me.CmdAdd.Name = "CmdAdd"
        Me.CmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdAdd.Size = New System.Drawing.Size(38, 29)
        Me.CmdAdd.TabIndex = 161
        Me.CmdAdd.Text = "+"
        Me.CmdAdd.UseVisualStyleBackColor = False
        '
        'DeudaTotal
        '
        Me.DeudaTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeudaTotal.Location = New System.Drawing.Point(683, 21)
        Me.DeudaTotal.Name = "DeudaTotal"
        Me.DeudaTotal.ReadOnly = True
        Me.DeudaTotal.Size = New System.Drawing.Size(103, 26)
        Me.DeudaTotal.TabIndex = 160
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(693, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 159
        Me.Label1.Text = "Deuda Total :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(76, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 158
        Me.Label9.Text = "Código"
        '
        'Deuda
        '
        Me.Deuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deuda.Location = New System.Drawing.Point(576, 21)
        Me.Deuda.Name = "Deuda"
        Me.Deuda.ReadOnly = True
        Me.Deuda.Size = New System.Drawing.Size(104, 26)
        Me.Deuda.TabIndex = 157
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(579, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 156
        Me.Label8.Text = "Deuda Anterior"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(412, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 155
        Me.Label7.Text = "Documento"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(156, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 154
        Me.Label2.Text = "Cliente"
        '
        'BuscarCliente
        '
        Me.BuscarCliente.BackColor = System.Drawing.SystemColors.Control
        Me.BuscarCliente.Cursor = System.Windows.Forms.Cursors.Default
        Me.BuscarCliente.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BuscarCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuscarCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BuscarCliente.Location = New System.Drawing.Point(24, 19)
        Me.BuscarCliente.Name = "BuscarCliente"
        Me.BuscarCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuscarCliente.Size = New System.Drawing.Size(38, 28)
        Me.BuscarCliente.TabIndex = 153
        Me.BuscarCliente.Text = "?"
        Me.BuscarCliente.UseVisualStyleBackColor = False
        '
        'DocumCliente
        '
        Me.DocumCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocumCliente.Location = New System.Drawing.Point(400, 21)
        Me.DocumCliente.Name = "DocumCliente"
        Me.DocumCliente.ReadOnly = True
        Me.DocumCliente.Size = New System.Drawing.Size(173, 26)
        Me.DocumCliente.TabIndex = 152
        '
        'Cliente
        '
        Me.Cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cliente.Location = New System.Drawing.Point(147, 21)
        Me.Cliente.Name = "Cliente"
        Me.Cliente.ReadOnly = True
        Me.Cliente.Size = New System.Drawing.Size(249, 26)
        Me.Cliente.TabIndex = 151
        '
        'PanelCliente
        '
        Me.PanelCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCliente.Controls.Add(Me.PanelPrecios)
        Me.PanelCliente.Controls.Add(Me.Label9)
        Me.PanelCliente.Controls.Add(Me.CodigoCliente)
        Me.PanelCliente.Controls.Add(Me.Cliente)
        Me.PanelCliente.Controls.Add(Me.DocumCliente)
        Me.PanelCliente.Controls.Add(Me.CmdAdd)
        Me.PanelCliente.Controls.Add(Me.BuscarCliente)
        Me.PanelCliente.Controls.Add(Me.DeudaTotal)
        Me.PanelCliente.Controls.Add(Me.Label2)
        Me.PanelCliente.Controls.Add(Me.Label1)
        Me.PanelCliente.Controls.Add(Me.Label7)
        Me.PanelCliente.Controls.Add(Me.Label8)
        Me.PanelCliente.Controls.Add(Me.Deuda)
        Me.PanelCliente.Location = New System.Drawing.Point(0, 201)
        Me.PanelCliente.Name = "PanelCliente"
        Me.PanelCliente.Size = New System.Drawing.Size(1008, 52)
        Me.PanelCliente.TabIndex = 164
        '
        'PanelPrecios
        '
        Me.PanelPrecios.Controls.Add(Me.ListaPrecios)
        Me.PanelPrecios.Controls.Add(Me.ListaPrec)
        Me.PanelPrecios.Location = New System.Drawing.Point(843, 0)
        Me.PanelPrecios.Name = "PanelPrecios"
        Me.PanelPrecios.Size = New System.Drawing.Size(109, 49)
        Me.PanelPrecios.TabIndex = 166
        '
        'PanelPrincipal
        '
        Me.PanelPrincipal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPrincipal.Controls.Add(Me.JRBtnNet5)
        Me.PanelPrincipal.Controls.Add(Me.LabelJR11)
        Me.PanelPrincipal.Controls.Add(Me.ImagenPic)
        Me.PanelPrincipal.Controls.Add(Me.LabelJR21)
        Me.PanelPrincipal.Controls.Add(Me.Label10)
        Me.PanelPrincipal.Controls.Add(Me.labelJR10)
        Me.PanelPrincipal.Controls.Add(Me.Label14)
        Me.PanelPrincipal.Controls.Add(Me.Label15)
        Me.PanelPrincipal.Controls.Add(Me.JrBtnNet13)
        Me.PanelPrincipal.Controls.Add(Me.Label12)
        Me.PanelPrincipal.Controls.Add(Me.JrBtnNet12)
        Me.PanelPrincipal.Controls.Add(Me.Label13)
        Me.PanelPrincipal.Controls.Add(Me.ContadorItems)
        Me.PanelPrincipal.Controls.Add(Me.Label16)
        Me.PanelPrincipal.Controls.Add(Me.ContadorArticulos)
        Me.PanelPrincipal.Controls.Add(Me.Label17)
        Me.PanelPrincipal.Controls.Add(Me.NumeroVenta)
        Me.PanelPrincipal.Controls.Add(Me.Label18)
        Me.PanelPrincipal.Controls.Add(Me.JrBtnNet14)
        Me.PanelPrincipal.Controls.Add(Me.Label19)
        Me.PanelPrincipal.Controls.Add(Me.Label111)
        Me.PanelPrincipal.Controls.Add(Me.Label11)
        Me.PanelPrincipal.Controls.Add(Me.BuffCodigo)
        Me.PanelPrincipal.Controls.Add(Me.Label110)
        Me.PanelPrincipal.Controls.Add(Me.BuffContenido)
        Me.PanelPrincipal.Controls.Add(Me.CodigoBarras)
        Me.PanelPrincipal.Controls.Add(Me.BuffUnidad)
        Me.PanelPrincipal.Controls.Add(Me.BotArticulos)
        Me.PanelPrincipal.Controls.Add(Me.BuffPrecio)
        Me.PanelPrincipal.Controls.Add(Me.CodigoOperacion)
        Me.PanelPrincipal.Controls.Add(Me.BuffPrecioUnidad)
        Me.PanelPrincipal.Controls.Add(Me.BuffCantidad)
        Me.PanelPrincipal.Controls.Add(Me.BuffStock)
        Me.PanelPrincipal.Controls.Add(Me.Porcentaje)
        Me.PanelPrincipal.Controls.Add(Me.BuffArticulo)
        Me.PanelPrincipal.Location = New System.Drawing.Point(0, 88)
        Me.PanelPrincipal.Name = "PanelPrincipal"
        Me.PanelPrincipal.Size = New System.Drawing.Size(1009, 119)
        Me.PanelPrincipal.TabIndex = 165
        '
        'CajaVentas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1008, 601)
        Me.Controls.Add(Me.PanelPrincipal)
        Me.Controls.Add(Me.PanelCliente)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.JRBtnNet1)
        Me.Controls.Add(Me.JrBtnNet16)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(215, 162)
        Me.Name = "CajaVentas"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ventas"
        CType(Me.ImagenPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.PanelCabecera.ResumeLayout(False)
        Me.PanelCabecera.PerformLayout()
        CType(Me.ImagenPicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCliente.ResumeLayout(False)
        Me.PanelCliente.PerformLayout()
        Me.PanelPrecios.ResumeLayout(False)
        Me.PanelPrecios.PerformLayout()
        Me.PanelPrincipal.ResumeLayout(False)
        Me.PanelPrincipal.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
