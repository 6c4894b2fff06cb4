<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguraciónBalanzas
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
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NDecimales = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NEnteros = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NPLU = New System.Windows.Forms.NumericUpDown()
        Me.PorPeso = New System.Windows.Forms.RadioButton()
        Me.PorPrecio = New System.Windows.Forms.RadioButton()
        Me.DigitosInicioCodLocalTextBox = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TL = New System.Windows.Forms.TextBox()
        Me.TE = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Paridad = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DTR = New System.Windows.Forms.CheckBox()
        Me.TBL = New System.Windows.Forms.TextBox()
        Me.TBE = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Comunic = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Bitparada = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.bits = New System.Windows.Forms.NumericUpDown()
        Me.Velocidad = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PuertoSerie = New System.Windows.Forms.ComboBox()
        Me.UsarBalanza = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.IP4 = New System.Windows.Forms.NumericUpDown()
        Me.PuertoIP = New System.Windows.Forms.NumericUpDown()
        Me.IP3 = New System.Windows.Forms.NumericUpDown()
        Me.IP2 = New System.Windows.Forms.NumericUpDown()
        Me.IP1 = New System.Windows.Forms.NumericUpDown()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PorRed = New System.Windows.Forms.RadioButton()
        Me.PorSerie = New System.Windows.Forms.RadioButton()
        Me.UsarBalanzaImpresora = New System.Windows.Forms.CheckBox()
        Dim Label6 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        CType(Me.NDecimales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NEnteros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NPLU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.bits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.IP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PuertoIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(335, 17)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(41, 13)
        Label6.TabIndex = 199
        Label6.Text = "Puerto:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(99, 17)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(20, 13)
        Label1.TabIndex = 197
        Label1.Text = "IP:"
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.jrRT_3D
        Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.jrBorderNormal
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.jrHatch
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.jrNOdrawFocus
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.jrCOMMAND
        Me.JrBtnNet13.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrALcenter
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrACcenter
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.jrBTlSolid
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.jrHTlHorizontal_and_vertical
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.jrRectanguloPlano
        Me.JrBtnNet13.Size = New System.Drawing.Size(950, 36)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.jrTCterminal
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 112
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrTXcenter
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrTYcenter
        Me.JrBtnNet13.Texto = "Configuración Balanzas"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrNoVertical
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDownFalse
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.jrRT_3D
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.jrBorderNormal
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.jrHatch
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.jrNOdrawFocus
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.jrCOMMAND
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 464)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrALcenter
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrACcenter
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.jrBTlSolid
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.jrHTlHorizontal_and_vertical
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.jrRectanguloPlano
        Me.JrBtnNet14.Size = New System.Drawing.Size(950, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.jrTCterminal
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 120
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrTXcenter
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrTYcenter
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrNoVertical
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrUpDownFalse
        Me.JrBtnNet14.Value = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.SkyBlue
        Me.Label4.Location = New System.Drawing.Point(559, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 202
        Me.Label4.Text = "Decimales Peso"
        '
        'NDecimales
        '
        Me.NDecimales.Location = New System.Drawing.Point(579, 86)
        Me.NDecimales.Name = "NDecimales"
        Me.NDecimales.Size = New System.Drawing.Size(41, 20)
        Me.NDecimales.TabIndex = 201
        Me.NDecimales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NDecimales.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.SkyBlue
        Me.Label3.Location = New System.Drawing.Point(491, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 200
        Me.Label3.Text = "Enteros Peso"
        '
        'NEnteros
        '
        Me.NEnteros.Location = New System.Drawing.Point(503, 86)
        Me.NEnteros.Name = "NEnteros"
        Me.NEnteros.Size = New System.Drawing.Size(41, 20)
        Me.NEnteros.TabIndex = 199
        Me.NEnteros.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NEnteros.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.SkyBlue
        Me.Label2.Location = New System.Drawing.Point(418, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 198
        Me.Label2.Text = "Dígitos PLU"
        '
        'NPLU
        '
        Me.NPLU.Location = New System.Drawing.Point(430, 86)
        Me.NPLU.Name = "NPLU"
        Me.NPLU.Size = New System.Drawing.Size(41, 20)
        Me.NPLU.TabIndex = 197
        Me.NPLU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NPLU.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'PorPeso
        '
        Me.PorPeso.AutoSize = True
        Me.PorPeso.BackColor = System.Drawing.Color.SkyBlue
        Me.PorPeso.Location = New System.Drawing.Point(332, 86)
        Me.PorPeso.Name = "PorPeso"
        Me.PorPeso.Size = New System.Drawing.Size(80, 17)
        Me.PorPeso.TabIndex = 196
        Me.PorPeso.Text = "Por Peso ->"
        Me.PorPeso.UseVisualStyleBackColor = False
        '
        'PorPrecio
        '
        Me.PorPrecio.AutoSize = True
        Me.PorPrecio.BackColor = System.Drawing.Color.SkyBlue
        Me.PorPrecio.Checked = True
        Me.PorPrecio.Location = New System.Drawing.Point(252, 86)
        Me.PorPrecio.Name = "PorPrecio"
        Me.PorPrecio.Size = New System.Drawing.Size(74, 17)
        Me.PorPrecio.TabIndex = 195
        Me.PorPrecio.TabStop = True
        Me.PorPrecio.Text = "Por Precio"
        Me.PorPrecio.UseVisualStyleBackColor = False
        '
        'DigitosInicioCodLocalTextBox
        '
        Me.DigitosInicioCodLocalTextBox.Location = New System.Drawing.Point(172, 83)
        Me.DigitosInicioCodLocalTextBox.Name = "DigitosInicioCodLocalTextBox"
        Me.DigitosInicioCodLocalTextBox.Size = New System.Drawing.Size(59, 20)
        Me.DigitosInicioCodLocalTextBox.TabIndex = 194
        Me.DigitosInicioCodLocalTextBox.Text = "24"
        Me.DigitosInicioCodLocalTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Coral
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TL)
        Me.Panel1.Controls.Add(Me.TE)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Paridad)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.DTR)
        Me.Panel1.Controls.Add(Me.TBL)
        Me.Panel1.Controls.Add(Me.TBE)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Comunic)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Bitparada)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.bits)
        Me.Panel1.Controls.Add(Me.Velocidad)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.PuertoSerie)
        Me.Panel1.Location = New System.Drawing.Point(7, 134)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(586, 187)
        Me.Panel1.TabIndex = 204
        '
        'TL
        '
        Me.TL.Location = New System.Drawing.Point(441, 115)
        Me.TL.Name = "TL"
        Me.TL.Size = New System.Drawing.Size(74, 20)
        Me.TL.TabIndex = 216
        Me.TL.Text = "500"
        Me.TL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TE
        '
        Me.TE.Location = New System.Drawing.Point(210, 115)
        Me.TE.Name = "TE"
        Me.TE.Size = New System.Drawing.Size(74, 20)
        Me.TE.TabIndex = 215
        Me.TE.Text = "500"
        Me.TE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(345, 118)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 13)
        Me.Label15.TabIndex = 214
        Me.Label15.Text = "Timeout Lectura :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(109, 118)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 13)
        Me.Label16.TabIndex = 213
        Me.Label16.Text = "Timeout Escritura :"
        '
        'Paridad
        '
        Me.Paridad.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Paridad.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Paridad.FormattingEnabled = True
        Me.Paridad.Location = New System.Drawing.Point(253, 57)
        Me.Paridad.Name = "Paridad"
        Me.Paridad.Size = New System.Drawing.Size(87, 21)
        Me.Paridad.TabIndex = 210
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(197, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 209
        Me.Label13.Text = "Paridad :"
        '
        'DTR
        '
        Me.DTR.AutoSize = True
        Me.DTR.Location = New System.Drawing.Point(498, 33)
        Me.DTR.Name = "DTR"
        Me.DTR.Size = New System.Drawing.Size(49, 17)
        Me.DTR.TabIndex = 208
        Me.DTR.Text = "DTR"
        Me.DTR.UseVisualStyleBackColor = True
        '
        'TBL
        '
        Me.TBL.Location = New System.Drawing.Point(441, 141)
        Me.TBL.Name = "TBL"
        Me.TBL.Size = New System.Drawing.Size(74, 20)
        Me.TBL.TabIndex = 205
        Me.TBL.Text = "2048"
        Me.TBL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBE
        '
        Me.TBE.Location = New System.Drawing.Point(210, 141)
        Me.TBE.Name = "TBE"
        Me.TBE.Size = New System.Drawing.Size(74, 20)
        Me.TBE.TabIndex = 204
        Me.TBE.Text = "1024"
        Me.TBE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(313, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 13)
        Me.Label12.TabIndex = 203
        Me.Label12.Text = "Tamaño Buffer Lectura :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(77, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(127, 13)
        Me.Label11.TabIndex = 202
        Me.Label11.Text = "Tamaño Buffer Escritura :"
        '
        'Comunic
        '
        Me.Comunic.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Comunic.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Comunic.FormattingEnabled = True
        Me.Comunic.Location = New System.Drawing.Point(422, 57)
        Me.Comunic.Name = "Comunic"
        Me.Comunic.Size = New System.Drawing.Size(93, 21)
        Me.Comunic.TabIndex = 201
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(359, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 200
        Me.Label10.Text = "Conexión :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 199
        Me.Label9.Text = "Bits Parada :"
        '
        'Bitparada
        '
        Me.Bitparada.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Bitparada.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Bitparada.FormattingEnabled = True
        Me.Bitparada.Location = New System.Drawing.Point(83, 57)
        Me.Bitparada.Name = "Bitparada"
        Me.Bitparada.Size = New System.Drawing.Size(98, 21)
        Me.Bitparada.TabIndex = 198
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(405, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 197
        Me.Label5.Text = "Bits :"
        '
        'bits
        '
        Me.bits.Location = New System.Drawing.Point(441, 31)
        Me.bits.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.bits.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.bits.Name = "bits"
        Me.bits.Size = New System.Drawing.Size(38, 20)
        Me.bits.TabIndex = 196
        Me.bits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.bits.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Velocidad
        '
        Me.Velocidad.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Velocidad.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Velocidad.FormattingEnabled = True
        Me.Velocidad.Items.AddRange(New Object() {"", "75", "110", "150", "300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "76800", "115200"})
        Me.Velocidad.Location = New System.Drawing.Point(267, 30)
        Me.Velocidad.Name = "Velocidad"
        Me.Velocidad.Size = New System.Drawing.Size(118, 21)
        Me.Velocidad.TabIndex = 195
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(201, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 194
        Me.Label7.Text = "Velocidad :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(33, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 193
        Me.Label8.Text = "Puerto :"
        '
        'PuertoSerie
        '
        Me.PuertoSerie.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PuertoSerie.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PuertoSerie.FormattingEnabled = True
        Me.PuertoSerie.Items.AddRange(New Object() {"", "COM1", "COM2", "COM3", "COM4", "COM5"})
        Me.PuertoSerie.Location = New System.Drawing.Point(83, 30)
        Me.PuertoSerie.Name = "PuertoSerie"
        Me.PuertoSerie.Size = New System.Drawing.Size(98, 21)
        Me.PuertoSerie.TabIndex = 192
        '
        'UsarBalanza
        '
        Me.UsarBalanza.AutoSize = True
        Me.UsarBalanza.Location = New System.Drawing.Point(56, 234)
        Me.UsarBalanza.Name = "UsarBalanza"
        Me.UsarBalanza.Size = New System.Drawing.Size(94, 43)
        Me.UsarBalanza.TabIndex = 207
        Me.UsarBalanza.Text = "Usar Balanza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con Conexión " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "directa a PC"
        Me.UsarBalanza.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = Global.PVentasNet.My.Resources.Resources.exit2
        Me.Button2.Location = New System.Drawing.Point(791, 328)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(136, 53)
        Me.Button2.TabIndex = 206
        Me.Button2.Text = "Salir"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Coral
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Label6)
        Me.Panel2.Controls.Add(Me.IP4)
        Me.Panel2.Controls.Add(Label1)
        Me.Panel2.Controls.Add(Me.PuertoIP)
        Me.Panel2.Controls.Add(Me.IP3)
        Me.Panel2.Controls.Add(Me.IP2)
        Me.Panel2.Controls.Add(Me.IP1)
        Me.Panel2.Location = New System.Drawing.Point(163, 161)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(586, 78)
        Me.Panel2.TabIndex = 218
        '
        'IP4
        '
        Me.IP4.Location = New System.Drawing.Point(270, 33)
        Me.IP4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP4.Name = "IP4"
        Me.IP4.Size = New System.Drawing.Size(50, 20)
        Me.IP4.TabIndex = 198
        Me.IP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP4.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'PuertoIP
        '
        Me.PuertoIP.Location = New System.Drawing.Point(338, 34)
        Me.PuertoIP.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.PuertoIP.Name = "PuertoIP"
        Me.PuertoIP.Size = New System.Drawing.Size(94, 20)
        Me.PuertoIP.TabIndex = 196
        Me.PuertoIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PuertoIP.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'IP3
        '
        Me.IP3.Location = New System.Drawing.Point(214, 33)
        Me.IP3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP3.Name = "IP3"
        Me.IP3.Size = New System.Drawing.Size(50, 20)
        Me.IP3.TabIndex = 195
        Me.IP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP3.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'IP2
        '
        Me.IP2.Location = New System.Drawing.Point(158, 33)
        Me.IP2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP2.Name = "IP2"
        Me.IP2.Size = New System.Drawing.Size(50, 20)
        Me.IP2.TabIndex = 194
        Me.IP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP2.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'IP1
        '
        Me.IP1.Location = New System.Drawing.Point(102, 33)
        Me.IP1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IP1.Name = "IP1"
        Me.IP1.Size = New System.Drawing.Size(50, 20)
        Me.IP1.TabIndex = 193
        Me.IP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IP1.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SkyBlue
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(156, 46)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(599, 81)
        Me.Panel3.TabIndex = 219
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.CadetBlue
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.PorRed)
        Me.Panel4.Controls.Add(Me.PorSerie)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Location = New System.Drawing.Point(156, 135)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(599, 329)
        Me.Panel4.TabIndex = 220
        '
        'PorRed
        '
        Me.PorRed.AutoSize = True
        Me.PorRed.Checked = True
        Me.PorRed.Location = New System.Drawing.Point(8, 3)
        Me.PorRed.Name = "PorRed"
        Me.PorRed.Size = New System.Drawing.Size(87, 17)
        Me.PorRed.TabIndex = 206
        Me.PorRed.TabStop = True
        Me.PorRed.Text = "Red TCP/IP "
        Me.PorRed.UseVisualStyleBackColor = True
        '
        'PorSerie
        '
        Me.PorSerie.AutoSize = True
        Me.PorSerie.Location = New System.Drawing.Point(8, 109)
        Me.PorSerie.Name = "PorSerie"
        Me.PorSerie.Size = New System.Drawing.Size(119, 17)
        Me.PorSerie.TabIndex = 205
        Me.PorSerie.Text = "Puerto Serie RS232"
        Me.PorSerie.UseVisualStyleBackColor = True
        '
        'UsarBalanzaImpresora
        '
        Me.UsarBalanzaImpresora.AutoSize = True
        Me.UsarBalanzaImpresora.Location = New System.Drawing.Point(56, 76)
        Me.UsarBalanzaImpresora.Name = "UsarBalanzaImpresora"
        Me.UsarBalanzaImpresora.Size = New System.Drawing.Size(93, 30)
        Me.UsarBalanzaImpresora.TabIndex = 222
        Me.UsarBalanzaImpresora.Text = "Usar Balanza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con Impresora"
        Me.UsarBalanzaImpresora.UseVisualStyleBackColor = True
        '
        'ConfiguraciónBalanzas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 505)
        Me.Controls.Add(Me.UsarBalanzaImpresora)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.UsarBalanza)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NDecimales)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NEnteros)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NPLU)
        Me.Controls.Add(Me.PorPeso)
        Me.Controls.Add(Me.PorPrecio)
        Me.Controls.Add(Me.DigitosInicioCodLocalTextBox)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "ConfiguraciónBalanzas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ConfiguraciónBalanzas"
        CType(Me.NDecimales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NEnteros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NPLU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.bits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.IP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PuertoIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NDecimales As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NEnteros As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NPLU As System.Windows.Forms.NumericUpDown
    Friend WithEvents PorPeso As System.Windows.Forms.RadioButton
    Friend WithEvents PorPrecio As System.Windows.Forms.RadioButton
    Friend WithEvents DigitosInicioCodLocalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Velocidad As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PuertoSerie As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents UsarBalanza As System.Windows.Forms.CheckBox
    Friend WithEvents Bitparada As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents bits As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Comunic As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TBL As System.Windows.Forms.TextBox
    Friend WithEvents TBE As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DTR As System.Windows.Forms.CheckBox
    Friend WithEvents Paridad As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TL As System.Windows.Forms.TextBox
    Friend WithEvents TE As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents IP4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PuertoIP As System.Windows.Forms.NumericUpDown
    Friend WithEvents IP3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PorRed As System.Windows.Forms.RadioButton
    Friend WithEvents PorSerie As System.Windows.Forms.RadioButton
    Friend WithEvents UsarBalanzaImpresora As System.Windows.Forms.CheckBox
End Class
