<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguracionRegionalyGeneral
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumeroComprobante = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.IdentTribut = New System.Windows.Forms.TextBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DenominIVA = New System.Windows.Forms.TextBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
        Me.ActualizarCostosyPrecios = New System.Windows.Forms.CheckBox()
        Me.ActualizarStock = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PorcetajeZona = New System.Windows.Forms.TextBox()
        Me.PreciosSinDecimales = New System.Windows.Forms.CheckBox()
        Me.PreciosEnDolares = New System.Windows.Forms.CheckBox()
        Me.PrecioDolar = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.USDolar = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MultiUsuario = New System.Windows.Forms.RadioButton()
        Me.MonoUsuario = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Nivel = New System.Windows.Forms.ComboBox()
        Me.StockYPrecios = New System.Windows.Forms.GroupBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PrecioDolar.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.StockYPrecios.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.NumeroComprobante)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(363, 61)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(596, 153)
        Me.GroupBox3.TabIndex = 181
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Configuración Regional"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(456, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 13)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "+ Numero de Venta"
        '
        'NumeroComprobante
        '
        Me.NumeroComprobante.Location = New System.Drawing.Point(250, 110)
        Me.NumeroComprobante.Name = "NumeroComprobante"
        Me.NumeroComprobante.Size = New System.Drawing.Size(200, 20)
        Me.NumeroComprobante.TabIndex = 179
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(84, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(161, 31)
        Me.Label4.TabIndex = 178
        Me.Label4.Text = "Numero de Comprobante Fiscal  o numero de punto de venta :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.IdentTribut)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Location = New System.Drawing.Point(250, 62)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 35)
        Me.GroupBox2.TabIndex = 177
        Me.GroupBox2.TabStop = False
        '
        'IdentTribut
        '
        Me.IdentTribut.Location = New System.Drawing.Point(134, 10)
        Me.IdentTribut.Name = "IdentTribut"
        Me.IdentTribut.Size = New System.Drawing.Size(44, 20)
        Me.IdentTribut.TabIndex = 3
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(113, 14)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(59, 12)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(44, 17)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.Text = "CIF"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.Text = "CUIT"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(95, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 13)
        Me.Label3.TabIndex = 176
        Me.Label3.Text = "Identificación Tributaria :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DenominIVA)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(250, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 35)
        Me.GroupBox1.TabIndex = 175
        Me.GroupBox1.TabStop = False
        '
        'DenominIVA
        '
        Me.DenominIVA.Location = New System.Drawing.Point(134, 10)
        Me.DenominIVA.Name = "DenominIVA"
        Me.DenominIVA.Size = New System.Drawing.Size(44, 20)
        Me.DenominIVA.TabIndex = 3
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(113, 14)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(59, 12)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "IGV"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "IVA"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(241, 13)
        Me.Label2.TabIndex = 174
        Me.Label2.Text = "Denominación de Impuesto a las ventas :"
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.IUWin
        Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.SinBorde
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FromCenter
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoDibujarFoco
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.NoHaceNada
        Me.JrBtnNet13.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Medio
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.SolidLine
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalCross
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet13.Size = New System.Drawing.Size(972, 36)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.Engravado
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 182
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Medio
        Me.JrBtnNet13.Texto = "Configuración Regional y General"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Normal
        Me.JrBtnNet13.Value = False
        '
        'ActualizarCostosyPrecios
        '
        Me.ActualizarCostosyPrecios.AutoSize = True
        Me.ActualizarCostosyPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActualizarCostosyPrecios.Location = New System.Drawing.Point(28, 60)
        Me.ActualizarCostosyPrecios.Name = "ActualizarCostosyPrecios"
        Me.ActualizarCostosyPrecios.Size = New System.Drawing.Size(279, 19)
        Me.ActualizarCostosyPrecios.TabIndex = 185
        Me.ActualizarCostosyPrecios.Text = "Actualizar Costos y Precios en Compras"
        Me.ActualizarCostosyPrecios.UseVisualStyleBackColor = True
        '
        'ActualizarStock
        '
        Me.ActualizarStock.AutoSize = True
        Me.ActualizarStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActualizarStock.Location = New System.Drawing.Point(28, 37)
        Me.ActualizarStock.Name = "ActualizarStock"
        Me.ActualizarStock.Size = New System.Drawing.Size(266, 19)
        Me.ActualizarStock.TabIndex = 186
        Me.ActualizarStock.Text = "Actualizar Stock en Compras y Ventas"
        Me.ActualizarStock.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.PorcetajeZona)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(363, 220)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(596, 73)
        Me.GroupBox4.TabIndex = 189
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Zona"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(313, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(273, 53)
        Me.Label6.TabIndex = 191
        Me.Label6.Text = "Este porcentaje se aplicará a toda la lista de precios de ventas. Tambien puede s" & _
            "er negativo. si no se utiliza su valor debe ser Cero."
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(49, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(177, 47)
        Me.Label5.TabIndex = 190
        Me.Label5.Text = "Porcentaje de aumento en precios de venta de Zona (Sucursales y/o Mayoristas) :"
        '
        'PorcetajeZona
        '
        Me.PorcetajeZona.BackColor = System.Drawing.SystemColors.Window
        Me.PorcetajeZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PorcetajeZona.Location = New System.Drawing.Point(242, 30)
        Me.PorcetajeZona.Name = "PorcetajeZona"
        Me.PorcetajeZona.Size = New System.Drawing.Size(57, 20)
        Me.PorcetajeZona.TabIndex = 189
        Me.PorcetajeZona.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PreciosSinDecimales
        '
        Me.PreciosSinDecimales.AutoSize = True
        Me.PreciosSinDecimales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreciosSinDecimales.Location = New System.Drawing.Point(28, 83)
        Me.PreciosSinDecimales.Name = "PreciosSinDecimales"
        Me.PreciosSinDecimales.Size = New System.Drawing.Size(171, 19)
        Me.PreciosSinDecimales.TabIndex = 190
        Me.PreciosSinDecimales.Text = "Precios Sin Decimales"
        Me.PreciosSinDecimales.UseVisualStyleBackColor = True
        '
        'PreciosEnDolares
        '
        Me.PreciosEnDolares.AutoSize = True
        Me.PreciosEnDolares.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreciosEnDolares.Location = New System.Drawing.Point(28, 106)
        Me.PreciosEnDolares.Name = "PreciosEnDolares"
        Me.PreciosEnDolares.Size = New System.Drawing.Size(218, 17)
        Me.PreciosEnDolares.TabIndex = 191
        Me.PreciosEnDolares.Text = "Precios en Dolares u otra moneda"
        Me.PreciosEnDolares.UseVisualStyleBackColor = True
        '
        'PrecioDolar
        '
        Me.PrecioDolar.BackColor = System.Drawing.Color.LightGreen
        Me.PrecioDolar.Controls.Add(Me.Label7)
        Me.PrecioDolar.Controls.Add(Me.Label8)
        Me.PrecioDolar.Controls.Add(Me.USDolar)
        Me.PrecioDolar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrecioDolar.Location = New System.Drawing.Point(363, 305)
        Me.PrecioDolar.Name = "PrecioDolar"
        Me.PrecioDolar.Size = New System.Drawing.Size(596, 80)
        Me.PrecioDolar.TabIndex = 192
        Me.PrecioDolar.TabStop = False
        Me.PrecioDolar.Text = "Dolar"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(319, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(268, 60)
        Me.Label7.TabIndex = 191
        Me.Label7.Text = "Este valor se multiplica por el precio en la caja de ventas. Tambien puede menor " & _
            "que 1 (dividir/inversa). si no se utiliza su valor debe ser 1."
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(52, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(177, 47)
        Me.Label8.TabIndex = 190
        Me.Label8.Text = "Valor de Cambio de dolar u otra moneda de referencia a la moneda de precio final"
        '
        'USDolar
        '
        Me.USDolar.BackColor = System.Drawing.SystemColors.Window
        Me.USDolar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.USDolar.Location = New System.Drawing.Point(243, 30)
        Me.USDolar.Name = "USDolar"
        Me.USDolar.Size = New System.Drawing.Size(60, 20)
        Me.USDolar.TabIndex = 189
        Me.USDolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox5.Controls.Add(Me.MultiUsuario)
        Me.GroupBox5.Controls.Add(Me.MonoUsuario)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Nivel)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(17, 63)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(331, 151)
        Me.GroupBox5.TabIndex = 193
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Usuarios"
        '
        'MultiUsuario
        '
        Me.MultiUsuario.AutoSize = True
        Me.MultiUsuario.Location = New System.Drawing.Point(192, 97)
        Me.MultiUsuario.Name = "MultiUsuario"
        Me.MultiUsuario.Size = New System.Drawing.Size(121, 22)
        Me.MultiUsuario.TabIndex = 179
        Me.MultiUsuario.Text = "MultiUsuario"
        Me.MultiUsuario.UseVisualStyleBackColor = True
        '
        'MonoUsuario
        '
        Me.MonoUsuario.AutoSize = True
        Me.MonoUsuario.Checked = True
        Me.MonoUsuario.Location = New System.Drawing.Point(22, 97)
        Me.MonoUsuario.Name = "MonoUsuario"
        Me.MonoUsuario.Size = New System.Drawing.Size(128, 22)
        Me.MonoUsuario.TabIndex = 178
        Me.MonoUsuario.TabStop = True
        Me.MonoUsuario.Text = "MonoUsuario"
        Me.MonoUsuario.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(142, 18)
        Me.Label9.TabIndex = 177
        Me.Label9.Text = "Nivel de Usuario :"
        '
        'Nivel
        '
        Me.Nivel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Nivel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Nivel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Nivel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Nivel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nivel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Nivel.Items.AddRange(New Object() {"Básico", "Medio", "Alto"})
        Me.Nivel.Location = New System.Drawing.Point(181, 33)
        Me.Nivel.Name = "Nivel"
        Me.Nivel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Nivel.Size = New System.Drawing.Size(126, 26)
        Me.Nivel.TabIndex = 166
        '
        'StockYPrecios
        '
        Me.StockYPrecios.BackColor = System.Drawing.Color.DarkTurquoise
        Me.StockYPrecios.Controls.Add(Me.ActualizarStock)
        Me.StockYPrecios.Controls.Add(Me.ActualizarCostosyPrecios)
        Me.StockYPrecios.Controls.Add(Me.PreciosSinDecimales)
        Me.StockYPrecios.Controls.Add(Me.PreciosEnDolares)
        Me.StockYPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockYPrecios.Location = New System.Drawing.Point(17, 233)
        Me.StockYPrecios.Name = "StockYPrecios"
        Me.StockYPrecios.Size = New System.Drawing.Size(331, 153)
        Me.StockYPrecios.TabIndex = 194
        Me.StockYPrecios.TabStop = False
        Me.StockYPrecios.Text = "Stock y Precios"
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Image = My.Resources.Resources.exit2
        Me.cmdClose.Location = New System.Drawing.Point(423, 406)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(131, 44)
        Me.cmdClose.TabIndex = 184
        Me.cmdClose.Text = "&Salir"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'ConfiguracionRegionalyGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 492)
        Me.Controls.Add(Me.StockYPrecios)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.PrecioDolar)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "ConfiguracionRegionalyGeneral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuración Regional y General"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PrecioDolar.ResumeLayout(False)
        Me.PrecioDolar.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.StockYPrecios.ResumeLayout(False)
        Me.StockYPrecios.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NumeroComprobante As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents IdentTribut As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DenominIVA As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ActualizarCostosyPrecios As System.Windows.Forms.CheckBox
    Friend WithEvents ActualizarStock As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PorcetajeZona As System.Windows.Forms.TextBox
    Friend WithEvents PreciosSinDecimales As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PreciosEnDolares As System.Windows.Forms.CheckBox
    Friend WithEvents PrecioDolar As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents USDolar As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents StockYPrecios As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Nivel As System.Windows.Forms.ComboBox
    Friend WithEvents MultiUsuario As System.Windows.Forms.RadioButton
    Friend WithEvents MonoUsuario As System.Windows.Forms.RadioButton
End Class
