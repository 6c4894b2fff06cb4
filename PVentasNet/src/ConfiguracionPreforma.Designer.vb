<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguracionPreforma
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
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
        Me.Fecha = New System.Windows.Forms.CheckBox()
        Me.FX = New System.Windows.Forms.TextBox()
        Me.FY = New System.Windows.Forms.TextBox()
        Me.Cliente = New System.Windows.Forms.CheckBox()
        Me.CY = New System.Windows.Forms.TextBox()
        Me.CX = New System.Windows.Forms.TextBox()
        Me.DY = New System.Windows.Forms.TextBox()
        Me.DX = New System.Windows.Forms.TextBox()
        Me.Domicilio = New System.Windows.Forms.CheckBox()
        Me.IY = New System.Windows.Forms.TextBox()
        Me.IX = New System.Windows.Forms.TextBox()
        Me.IVA = New System.Windows.Forms.CheckBox()
        Me.CUY = New System.Windows.Forms.TextBox()
        Me.CUX = New System.Windows.Forms.TextBox()
        Me.CUIT = New System.Windows.Forms.CheckBox()
        Me.VY = New System.Windows.Forms.TextBox()
        Me.VX = New System.Windows.Forms.TextBox()
        Me.Venta = New System.Windows.Forms.CheckBox()
        Me.SY = New System.Windows.Forms.TextBox()
        Me.SX = New System.Windows.Forms.TextBox()
        Me.SubTotal = New System.Windows.Forms.CheckBox()
        Me.SUY = New System.Windows.Forms.TextBox()
        Me.SUX = New System.Windows.Forms.TextBox()
        Me.SubTot = New System.Windows.Forms.CheckBox()
        Me.IVAX = New System.Windows.Forms.TextBox()
        Me.IVACheck = New System.Windows.Forms.CheckBox()
        Me.TX = New System.Windows.Forms.TextBox()
        Me.Total = New System.Windows.Forms.CheckBox()
        Me.CAX = New System.Windows.Forms.TextBox()
        Me.Cant = New System.Windows.Forms.CheckBox()
        Me.COX = New System.Windows.Forms.TextBox()
        Me.Cod = New System.Windows.Forms.CheckBox()
        Me.DEX = New System.Windows.Forms.TextBox()
        Me.Detalle = New System.Windows.Forms.CheckBox()
        Me.PX = New System.Windows.Forms.TextBox()
        Me.Precio = New System.Windows.Forms.CheckBox()
        Me.IMX = New System.Windows.Forms.TextBox()
        Me.Importe = New System.Windows.Forms.CheckBox()
        Me.RENGLONES = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.JrBtnNet1 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet2 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet3 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet4 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet5 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet6 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet7 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet8 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet9 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet10 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet11 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet12 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet15 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet16 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet17 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet19 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet21 = New JRBtnNets.JRBtnNet()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.JrBtnNet22 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet18 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet20 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet23 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet24 = New JRBtnNets.JRBtnNet()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SaltoHoja = New System.Windows.Forms.NumericUpDown()
        Me.SaltarSiguienteHoja = New System.Windows.Forms.CheckBox()
        CType(Me.RENGLONES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaltoHoja, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.vbFadeRigth
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 501)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet14.Size = New System.Drawing.Size(911, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 292
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet14.Value = False
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.vbFadeRigth
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet13.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet13.Size = New System.Drawing.Size(911, 36)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 291
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet13.Texto = "Configuración Impresión con Duplicado Preforma Factura A B C X"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet13.Value = False
        '
        'Fecha
        '
        Me.Fecha.AutoSize = True
        Me.Fecha.Location = New System.Drawing.Point(678, 136)
        Me.Fecha.Name = "Fecha"
        Me.Fecha.Size = New System.Drawing.Size(56, 17)
        Me.Fecha.TabIndex = 293
        Me.Fecha.Text = "Fecha"
        Me.Fecha.UseVisualStyleBackColor = True
        '
        'FX
        '
        Me.FX.Location = New System.Drawing.Point(740, 133)
        Me.FX.Name = "FX"
        Me.FX.Size = New System.Drawing.Size(48, 20)
        Me.FX.TabIndex = 294
        '
        'FY
        '
        Me.FY.Location = New System.Drawing.Point(794, 133)
        Me.FY.Name = "FY"
        Me.FY.Size = New System.Drawing.Size(48, 20)
        Me.FY.TabIndex = 295
        '
        'Cliente
        '
        Me.Cliente.AutoSize = True
        Me.Cliente.Location = New System.Drawing.Point(137, 108)
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Size = New System.Drawing.Size(58, 17)
        Me.Cliente.TabIndex = 296
        Me.Cliente.Text = "Cliente"
        Me.Cliente.UseVisualStyleBackColor = True
        '
        'CY
        '
        Me.CY.Location = New System.Drawing.Point(255, 107)
        Me.CY.Name = "CY"
        Me.CY.Size = New System.Drawing.Size(48, 20)
        Me.CY.TabIndex = 298
        '
        'CX
        '
        Me.CX.Location = New System.Drawing.Point(201, 107)
        Me.CX.Name = "CX"
        Me.CX.Size = New System.Drawing.Size(48, 20)
        Me.CX.TabIndex = 297
        '
        'DY
        '
        Me.DY.Location = New System.Drawing.Point(255, 136)
        Me.DY.Name = "DY"
        Me.DY.Size = New System.Drawing.Size(48, 20)
        Me.DY.TabIndex = 301
        Me.DY.Visible = False
        '
        'DX
        '
        Me.DX.Location = New System.Drawing.Point(201, 136)
        Me.DX.Name = "DX"
        Me.DX.Size = New System.Drawing.Size(48, 20)
        Me.DX.TabIndex = 300
        Me.DX.Visible = False
        '
        'Domicilio
        '
        Me.Domicilio.AutoSize = True
        Me.Domicilio.Location = New System.Drawing.Point(137, 137)
        Me.Domicilio.Name = "Domicilio"
        Me.Domicilio.Size = New System.Drawing.Size(68, 17)
        Me.Domicilio.TabIndex = 299
        Me.Domicilio.Text = "Domicilio"
        Me.Domicilio.UseVisualStyleBackColor = True
        '
        'IY
        '
        Me.IY.Location = New System.Drawing.Point(255, 164)
        Me.IY.Name = "IY"
        Me.IY.Size = New System.Drawing.Size(48, 20)
        Me.IY.TabIndex = 304
        Me.IY.Visible = False
        '
        'IX
        '
        Me.IX.Location = New System.Drawing.Point(201, 164)
        Me.IX.Name = "IX"
        Me.IX.Size = New System.Drawing.Size(48, 20)
        Me.IX.TabIndex = 303
        Me.IX.Visible = False
        '
        'IVA
        '
        Me.IVA.AutoSize = True
        Me.IVA.Location = New System.Drawing.Point(137, 165)
        Me.IVA.Name = "IVA"
        Me.IVA.Size = New System.Drawing.Size(58, 17)
        Me.IVA.TabIndex = 302
        Me.IVA.Text = "Sit.IVA"
        Me.IVA.UseVisualStyleBackColor = True
        '
        'CUY
        '
        Me.CUY.Location = New System.Drawing.Point(794, 161)
        Me.CUY.Name = "CUY"
        Me.CUY.Size = New System.Drawing.Size(48, 20)
        Me.CUY.TabIndex = 307
        Me.CUY.Visible = False
        '
        'CUX
        '
        Me.CUX.Location = New System.Drawing.Point(740, 161)
        Me.CUX.Name = "CUX"
        Me.CUX.Size = New System.Drawing.Size(48, 20)
        Me.CUX.TabIndex = 306
        Me.CUX.Visible = False
        '
        'CUIT
        '
        Me.CUIT.AutoSize = True
        Me.CUIT.Location = New System.Drawing.Point(678, 164)
        Me.CUIT.Name = "CUIT"
        Me.CUIT.Size = New System.Drawing.Size(51, 17)
        Me.CUIT.TabIndex = 305
        Me.CUIT.Text = "CUIT"
        Me.CUIT.UseVisualStyleBackColor = True
        Me.CUIT.Visible = False
        '
        'VY
        '
        Me.VY.Location = New System.Drawing.Point(255, 193)
        Me.VY.Name = "VY"
        Me.VY.Size = New System.Drawing.Size(48, 20)
        Me.VY.TabIndex = 310
        Me.VY.Visible = False
        '
        'VX
        '
        Me.VX.Location = New System.Drawing.Point(201, 193)
        Me.VX.Name = "VX"
        Me.VX.Size = New System.Drawing.Size(48, 20)
        Me.VX.TabIndex = 309
        Me.VX.Visible = False
        '
        'Venta
        '
        Me.Venta.AutoSize = True
        Me.Venta.Location = New System.Drawing.Point(137, 194)
        Me.Venta.Name = "Venta"
        Me.Venta.Size = New System.Drawing.Size(64, 17)
        Me.Venta.TabIndex = 308
        Me.Venta.Text = "T.Venta"
        Me.Venta.UseVisualStyleBackColor = True
        '
        'SY
        '
        Me.SY.Location = New System.Drawing.Point(137, 270)
        Me.SY.Name = "SY"
        Me.SY.Size = New System.Drawing.Size(48, 20)
        Me.SY.TabIndex = 313
        '
        'SX
        '
        Me.SX.Location = New System.Drawing.Point(281, 395)
        Me.SX.Name = "SX"
        Me.SX.Size = New System.Drawing.Size(48, 20)
        Me.SX.TabIndex = 312
        '
        'SubTotal
        '
        Me.SubTotal.AutoSize = True
        Me.SubTotal.Location = New System.Drawing.Point(213, 396)
        Me.SubTotal.Name = "SubTotal"
        Me.SubTotal.Size = New System.Drawing.Size(69, 17)
        Me.SubTotal.TabIndex = 311
        Me.SubTotal.Text = "SubTotal"
        Me.SubTotal.UseVisualStyleBackColor = True
        '
        'SUY
        '
        Me.SUY.Location = New System.Drawing.Point(137, 392)
        Me.SUY.Name = "SUY"
        Me.SUY.Size = New System.Drawing.Size(48, 20)
        Me.SUY.TabIndex = 316
        '
        'SUX
        '
        Me.SUX.Location = New System.Drawing.Point(457, 396)
        Me.SUX.Name = "SUX"
        Me.SUX.Size = New System.Drawing.Size(48, 20)
        Me.SUX.TabIndex = 315
        '
        'SubTot
        '
        Me.SubTot.AutoSize = True
        Me.SubTot.Location = New System.Drawing.Point(393, 397)
        Me.SubTot.Name = "SubTot"
        Me.SubTot.Size = New System.Drawing.Size(61, 17)
        Me.SubTot.TabIndex = 314
        Me.SubTot.Text = "SubTot"
        Me.SubTot.UseVisualStyleBackColor = True
        '
        'IVAX
        '
        Me.IVAX.Location = New System.Drawing.Point(607, 397)
        Me.IVAX.Name = "IVAX"
        Me.IVAX.Size = New System.Drawing.Size(48, 20)
        Me.IVAX.TabIndex = 318
        '
        'IVACheck
        '
        Me.IVACheck.AutoSize = True
        Me.IVACheck.Location = New System.Drawing.Point(559, 398)
        Me.IVACheck.Name = "IVACheck"
        Me.IVACheck.Size = New System.Drawing.Size(43, 17)
        Me.IVACheck.TabIndex = 317
        Me.IVACheck.Text = "IVA"
        Me.IVACheck.UseVisualStyleBackColor = True
        '
        'TX
        '
        Me.TX.Location = New System.Drawing.Point(775, 398)
        Me.TX.Name = "TX"
        Me.TX.Size = New System.Drawing.Size(48, 20)
        Me.TX.TabIndex = 321
        '
        'Total
        '
        Me.Total.AutoSize = True
        Me.Total.Location = New System.Drawing.Point(720, 399)
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(50, 17)
        Me.Total.TabIndex = 320
        Me.Total.Text = "Total"
        Me.Total.UseVisualStyleBackColor = True
        '
        'CAX
        '
        Me.CAX.Location = New System.Drawing.Point(537, 270)
        Me.CAX.Name = "CAX"
        Me.CAX.Size = New System.Drawing.Size(48, 20)
        Me.CAX.TabIndex = 324
        '
        'Cant
        '
        Me.Cant.AutoSize = True
        Me.Cant.Location = New System.Drawing.Point(486, 272)
        Me.Cant.Name = "Cant"
        Me.Cant.Size = New System.Drawing.Size(51, 17)
        Me.Cant.TabIndex = 323
        Me.Cant.Text = "Cant."
        Me.Cant.UseVisualStyleBackColor = True
        '
        'COX
        '
        Me.COX.Location = New System.Drawing.Point(255, 270)
        Me.COX.Name = "COX"
        Me.COX.Size = New System.Drawing.Size(48, 20)
        Me.COX.TabIndex = 326
        '
        'Cod
        '
        Me.Cod.AutoSize = True
        Me.Cod.Location = New System.Drawing.Point(207, 272)
        Me.Cod.Name = "Cod"
        Me.Cod.Size = New System.Drawing.Size(45, 17)
        Me.Cod.TabIndex = 325
        Me.Cod.Text = "Cod"
        Me.Cod.UseVisualStyleBackColor = True
        '
        'DEX
        '
        Me.DEX.Location = New System.Drawing.Point(400, 270)
        Me.DEX.Name = "DEX"
        Me.DEX.Size = New System.Drawing.Size(48, 20)
        Me.DEX.TabIndex = 328
        '
        'Detalle
        '
        Me.Detalle.AutoSize = True
        Me.Detalle.Location = New System.Drawing.Point(343, 272)
        Me.Detalle.Name = "Detalle"
        Me.Detalle.Size = New System.Drawing.Size(59, 17)
        Me.Detalle.TabIndex = 327
        Me.Detalle.Text = "Detalle"
        Me.Detalle.UseVisualStyleBackColor = True
        '
        'PX
        '
        Me.PX.Location = New System.Drawing.Point(685, 270)
        Me.PX.Name = "PX"
        Me.PX.Size = New System.Drawing.Size(48, 20)
        Me.PX.TabIndex = 330
        '
        'Precio
        '
        Me.Precio.AutoSize = True
        Me.Precio.Location = New System.Drawing.Point(631, 272)
        Me.Precio.Name = "Precio"
        Me.Precio.Size = New System.Drawing.Size(56, 17)
        Me.Precio.TabIndex = 329
        Me.Precio.Text = "Precio"
        Me.Precio.UseVisualStyleBackColor = True
        '
        'IMX
        '
        Me.IMX.Location = New System.Drawing.Point(828, 270)
        Me.IMX.Name = "IMX"
        Me.IMX.Size = New System.Drawing.Size(48, 20)
        Me.IMX.TabIndex = 332
        '
        'Importe
        '
        Me.Importe.AutoSize = True
        Me.Importe.Location = New System.Drawing.Point(767, 272)
        Me.Importe.Name = "Importe"
        Me.Importe.Size = New System.Drawing.Size(61, 17)
        Me.Importe.TabIndex = 331
        Me.Importe.Text = "Importe"
        Me.Importe.UseVisualStyleBackColor = True
        '
        'RENGLONES
        '
        Me.RENGLONES.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RENGLONES.Location = New System.Drawing.Point(484, 321)
        Me.RENGLONES.Name = "RENGLONES"
        Me.RENGLONES.Size = New System.Drawing.Size(48, 26)
        Me.RENGLONES.TabIndex = 333
        Me.RENGLONES.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(358, 328)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 334
        Me.Label1.Text = "Renglones de Artículos:"
        '
        'JrBtnNet1
        '
        Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BordeEsquinaMixto = True
        Me.JrBtnNet1.BotonBisel = CType(1, Short)
        Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet1.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet1.BotRedondeo = CType(0, Short)
        Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet1.Location = New System.Drawing.Point(201, 65)
        Me.JrBtnNet1.Name = "JrBtnNet1"
        Me.JrBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet1.ShapeAlto = CType(60, Short)
        Me.JrBtnNet1.ShapeAncho = CType(180, Short)
        Me.JrBtnNet1.ShapeBorde = CType(1, Short)
        Me.JrBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet1.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet1.T3DBisel = CType(10, Short)
        Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet1.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.TabIndex = 335
        Me.JrBtnNet1.Text = "JrBtnNet1"
        Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet1.Texto = "X"
        Me.JrBtnNet1.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet1.TextoFadeX = CType(0, Short)
        Me.JrBtnNet1.TextoFadeY = CType(0, Short)
        Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet1.TextoOrwide = CType(0, Short)
        Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet1.Value = False
        '
        'JrBtnNet2
        '
        Me.JrBtnNet2.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet2.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.BordeEsquinaMixto = True
        Me.JrBtnNet2.BotonBisel = CType(1, Short)
        Me.JrBtnNet2.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet2.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet2.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet2.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet2.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet2.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet2.BotRedondeo = CType(0, Short)
        Me.JrBtnNet2.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet2.Location = New System.Drawing.Point(255, 65)
        Me.JrBtnNet2.Name = "JrBtnNet2"
        Me.JrBtnNet2.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet2.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet2.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet2.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet2.ShapeAlto = CType(60, Short)
        Me.JrBtnNet2.ShapeAncho = CType(180, Short)
        Me.JrBtnNet2.ShapeBorde = CType(1, Short)
        Me.JrBtnNet2.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet2.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet2.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet2.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet2.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet2.T3DBisel = CType(10, Short)
        Me.JrBtnNet2.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet2.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet2.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet2.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.TabIndex = 336
        Me.JrBtnNet2.Text = "JrBtnNet2"
        Me.JrBtnNet2.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet2.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet2.Texto = "Y"
        Me.JrBtnNet2.TextoColor = System.Drawing.Color.Blue
        Me.JrBtnNet2.TextoFadeX = CType(0, Short)
        Me.JrBtnNet2.TextoFadeY = CType(0, Short)
        Me.JrBtnNet2.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet2.TextoOrwide = CType(0, Short)
        Me.JrBtnNet2.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet2.Value = False
        '
        'JrBtnNet3
        '
        Me.JrBtnNet3.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet3.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.BordeEsquinaMixto = True
        Me.JrBtnNet3.BotonBisel = CType(1, Short)
        Me.JrBtnNet3.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet3.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet3.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet3.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet3.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet3.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet3.BotRedondeo = CType(0, Short)
        Me.JrBtnNet3.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet3.Location = New System.Drawing.Point(440, 98)
        Me.JrBtnNet3.Name = "JrBtnNet3"
        Me.JrBtnNet3.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet3.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet3.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet3.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet3.ShapeAlto = CType(60, Short)
        Me.JrBtnNet3.ShapeAncho = CType(180, Short)
        Me.JrBtnNet3.ShapeBorde = CType(1, Short)
        Me.JrBtnNet3.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet3.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet3.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet3.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet3.Size = New System.Drawing.Size(166, 36)
        Me.JrBtnNet3.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet3.T3DBisel = CType(10, Short)
        Me.JrBtnNet3.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet3.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet3.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet3.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet3.TabIndex = 337
        Me.JrBtnNet3.Text = "JrBtnNet3"
        Me.JrBtnNet3.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.left
        Me.JrBtnNet3.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet3.Texto = "X : Derecha"
        Me.JrBtnNet3.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet3.TextoFadeX = CType(0, Short)
        Me.JrBtnNet3.TextoFadeY = CType(0, Short)
        Me.JrBtnNet3.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet3.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet3.TextoOrwide = CType(0, Short)
        Me.JrBtnNet3.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet3.Value = False
        '
        'JrBtnNet4
        '
        Me.JrBtnNet4.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet4.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet4.BordeEsquinaMixto = True
        Me.JrBtnNet4.BotonBisel = CType(1, Short)
        Me.JrBtnNet4.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet4.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet4.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet4.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet4.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet4.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet4.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet4.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet4.BotRedondeo = CType(0, Short)
        Me.JrBtnNet4.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet4.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet4.Location = New System.Drawing.Point(440, 130)
        Me.JrBtnNet4.Name = "JrBtnNet4"
        Me.JrBtnNet4.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet4.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet4.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet4.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet4.ShapeAlto = CType(60, Short)
        Me.JrBtnNet4.ShapeAncho = CType(180, Short)
        Me.JrBtnNet4.ShapeBorde = CType(1, Short)
        Me.JrBtnNet4.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet4.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet4.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet4.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet4.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet4.Size = New System.Drawing.Size(147, 36)
        Me.JrBtnNet4.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet4.T3DBisel = CType(10, Short)
        Me.JrBtnNet4.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet4.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet4.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet4.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet4.TabIndex = 338
        Me.JrBtnNet4.Text = "JrBtnNet4"
        Me.JrBtnNet4.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.left
        Me.JrBtnNet4.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet4.Texto = "Y : Abajo"
        Me.JrBtnNet4.TextoColor = System.Drawing.Color.Blue
        Me.JrBtnNet4.TextoFadeX = CType(0, Short)
        Me.JrBtnNet4.TextoFadeY = CType(0, Short)
        Me.JrBtnNet4.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet4.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet4.TextoOrwide = CType(0, Short)
        Me.JrBtnNet4.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet4.Value = False
        '
        'JrBtnNet5
        '
        Me.JrBtnNet5.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet5.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.BordeEsquinaMixto = True
        Me.JrBtnNet5.BotonBisel = CType(1, Short)
        Me.JrBtnNet5.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet5.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet5.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet5.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet5.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet5.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet5.BotRedondeo = CType(0, Short)
        Me.JrBtnNet5.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet5.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet5.Location = New System.Drawing.Point(794, 89)
        Me.JrBtnNet5.Name = "JrBtnNet5"
        Me.JrBtnNet5.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet5.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet5.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet5.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet5.ShapeAlto = CType(60, Short)
        Me.JrBtnNet5.ShapeAncho = CType(180, Short)
        Me.JrBtnNet5.ShapeBorde = CType(1, Short)
        Me.JrBtnNet5.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet5.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet5.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet5.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet5.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet5.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet5.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet5.T3DBisel = CType(10, Short)
        Me.JrBtnNet5.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet5.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet5.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet5.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.TabIndex = 340
        Me.JrBtnNet5.Text = "JrBtnNet5"
        Me.JrBtnNet5.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet5.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet5.Texto = "Y"
        Me.JrBtnNet5.TextoColor = System.Drawing.Color.Blue
        Me.JrBtnNet5.TextoFadeX = CType(0, Short)
        Me.JrBtnNet5.TextoFadeY = CType(0, Short)
        Me.JrBtnNet5.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet5.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet5.TextoOrwide = CType(0, Short)
        Me.JrBtnNet5.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet5.Value = False
        '
        'JrBtnNet6
        '
        Me.JrBtnNet6.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet6.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet6.BordeEsquinaMixto = True
        Me.JrBtnNet6.BotonBisel = CType(1, Short)
        Me.JrBtnNet6.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet6.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet6.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet6.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet6.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet6.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet6.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet6.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet6.BotRedondeo = CType(0, Short)
        Me.JrBtnNet6.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet6.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet6.Location = New System.Drawing.Point(740, 89)
        Me.JrBtnNet6.Name = "JrBtnNet6"
        Me.JrBtnNet6.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet6.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet6.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet6.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet6.ShapeAlto = CType(60, Short)
        Me.JrBtnNet6.ShapeAncho = CType(180, Short)
        Me.JrBtnNet6.ShapeBorde = CType(1, Short)
        Me.JrBtnNet6.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet6.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet6.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet6.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet6.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet6.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet6.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet6.T3DBisel = CType(10, Short)
        Me.JrBtnNet6.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet6.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet6.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet6.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet6.TabIndex = 339
        Me.JrBtnNet6.Text = "JrBtnNet6"
        Me.JrBtnNet6.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet6.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet6.Texto = "X"
        Me.JrBtnNet6.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet6.TextoFadeX = CType(0, Short)
        Me.JrBtnNet6.TextoFadeY = CType(0, Short)
        Me.JrBtnNet6.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet6.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet6.TextoOrwide = CType(0, Short)
        Me.JrBtnNet6.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet6.Value = False
        '
        'JrBtnNet7
        '
        Me.JrBtnNet7.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet7.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BordeEsquinaMixto = True
        Me.JrBtnNet7.BotonBisel = CType(1, Short)
        Me.JrBtnNet7.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet7.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet7.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet7.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet7.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet7.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet7.BotRedondeo = CType(0, Short)
        Me.JrBtnNet7.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet7.Location = New System.Drawing.Point(537, 228)
        Me.JrBtnNet7.Name = "JrBtnNet7"
        Me.JrBtnNet7.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet7.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet7.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet7.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet7.ShapeAlto = CType(60, Short)
        Me.JrBtnNet7.ShapeAncho = CType(180, Short)
        Me.JrBtnNet7.ShapeBorde = CType(1, Short)
        Me.JrBtnNet7.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet7.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet7.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet7.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet7.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet7.T3DBisel = CType(10, Short)
        Me.JrBtnNet7.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet7.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet7.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet7.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.TabIndex = 341
        Me.JrBtnNet7.Text = "JrBtnNet7"
        Me.JrBtnNet7.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet7.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet7.Texto = "X"
        Me.JrBtnNet7.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet7.TextoFadeX = CType(0, Short)
        Me.JrBtnNet7.TextoFadeY = CType(0, Short)
        Me.JrBtnNet7.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet7.TextoOrwide = CType(0, Short)
        Me.JrBtnNet7.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet7.Value = False
        '
        'JrBtnNet8
        '
        Me.JrBtnNet8.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet8.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet8.BordeEsquinaMixto = True
        Me.JrBtnNet8.BotonBisel = CType(1, Short)
        Me.JrBtnNet8.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet8.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet8.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet8.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet8.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet8.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet8.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet8.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet8.BotRedondeo = CType(0, Short)
        Me.JrBtnNet8.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet8.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet8.Location = New System.Drawing.Point(255, 228)
        Me.JrBtnNet8.Name = "JrBtnNet8"
        Me.JrBtnNet8.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet8.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet8.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet8.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet8.ShapeAlto = CType(60, Short)
        Me.JrBtnNet8.ShapeAncho = CType(180, Short)
        Me.JrBtnNet8.ShapeBorde = CType(1, Short)
        Me.JrBtnNet8.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet8.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet8.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet8.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet8.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet8.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet8.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet8.T3DBisel = CType(10, Short)
        Me.JrBtnNet8.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet8.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet8.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet8.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet8.TabIndex = 342
        Me.JrBtnNet8.Text = "JrBtnNet8"
        Me.JrBtnNet8.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet8.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet8.Texto = "X"
        Me.JrBtnNet8.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet8.TextoFadeX = CType(0, Short)
        Me.JrBtnNet8.TextoFadeY = CType(0, Short)
        Me.JrBtnNet8.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet8.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet8.TextoOrwide = CType(0, Short)
        Me.JrBtnNet8.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet8.Value = False
        '
        'JrBtnNet9
        '
        Me.JrBtnNet9.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet9.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet9.BordeEsquinaMixto = True
        Me.JrBtnNet9.BotonBisel = CType(1, Short)
        Me.JrBtnNet9.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet9.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet9.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet9.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet9.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet9.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet9.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet9.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet9.BotRedondeo = CType(0, Short)
        Me.JrBtnNet9.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet9.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet9.Location = New System.Drawing.Point(400, 228)
        Me.JrBtnNet9.Name = "JrBtnNet9"
        Me.JrBtnNet9.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet9.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet9.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet9.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet9.ShapeAlto = CType(60, Short)
        Me.JrBtnNet9.ShapeAncho = CType(180, Short)
        Me.JrBtnNet9.ShapeBorde = CType(1, Short)
        Me.JrBtnNet9.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet9.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet9.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet9.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet9.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet9.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet9.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet9.T3DBisel = CType(10, Short)
        Me.JrBtnNet9.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet9.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet9.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet9.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet9.TabIndex = 343
        Me.JrBtnNet9.Text = "JrBtnNet9"
        Me.JrBtnNet9.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet9.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet9.Texto = "X"
        Me.JrBtnNet9.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet9.TextoFadeX = CType(0, Short)
        Me.JrBtnNet9.TextoFadeY = CType(0, Short)
        Me.JrBtnNet9.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet9.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet9.TextoOrwide = CType(0, Short)
        Me.JrBtnNet9.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet9.Value = False
        '
        'JrBtnNet10
        '
        Me.JrBtnNet10.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet10.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BordeEsquinaMixto = True
        Me.JrBtnNet10.BotonBisel = CType(1, Short)
        Me.JrBtnNet10.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet10.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet10.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet10.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet10.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet10.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet10.BotRedondeo = CType(0, Short)
        Me.JrBtnNet10.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet10.Location = New System.Drawing.Point(685, 228)
        Me.JrBtnNet10.Name = "JrBtnNet10"
        Me.JrBtnNet10.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet10.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet10.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet10.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet10.ShapeAlto = CType(60, Short)
        Me.JrBtnNet10.ShapeAncho = CType(180, Short)
        Me.JrBtnNet10.ShapeBorde = CType(1, Short)
        Me.JrBtnNet10.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet10.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet10.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet10.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet10.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet10.T3DBisel = CType(10, Short)
        Me.JrBtnNet10.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet10.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet10.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet10.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.TabIndex = 344
        Me.JrBtnNet10.Text = "JrBtnNet10"
        Me.JrBtnNet10.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet10.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet10.Texto = "X"
        Me.JrBtnNet10.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet10.TextoFadeX = CType(0, Short)
        Me.JrBtnNet10.TextoFadeY = CType(0, Short)
        Me.JrBtnNet10.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet10.TextoOrwide = CType(0, Short)
        Me.JrBtnNet10.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet10.Value = False
        '
        'JrBtnNet11
        '
        Me.JrBtnNet11.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet11.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet11.BordeEsquinaMixto = True
        Me.JrBtnNet11.BotonBisel = CType(1, Short)
        Me.JrBtnNet11.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet11.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet11.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet11.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet11.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet11.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet11.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet11.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet11.BotRedondeo = CType(0, Short)
        Me.JrBtnNet11.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet11.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet11.Location = New System.Drawing.Point(828, 228)
        Me.JrBtnNet11.Name = "JrBtnNet11"
        Me.JrBtnNet11.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet11.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet11.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet11.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet11.ShapeAlto = CType(60, Short)
        Me.JrBtnNet11.ShapeAncho = CType(180, Short)
        Me.JrBtnNet11.ShapeBorde = CType(1, Short)
        Me.JrBtnNet11.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet11.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet11.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet11.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet11.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet11.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet11.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet11.T3DBisel = CType(10, Short)
        Me.JrBtnNet11.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet11.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet11.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet11.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet11.TabIndex = 345
        Me.JrBtnNet11.Text = "JrBtnNet11"
        Me.JrBtnNet11.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet11.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet11.Texto = "X"
        Me.JrBtnNet11.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet11.TextoFadeX = CType(0, Short)
        Me.JrBtnNet11.TextoFadeY = CType(0, Short)
        Me.JrBtnNet11.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet11.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet11.TextoOrwide = CType(0, Short)
        Me.JrBtnNet11.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet11.Value = False
        '
        'JrBtnNet12
        '
        Me.JrBtnNet12.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet12.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BordeEsquinaMixto = True
        Me.JrBtnNet12.BotonBisel = CType(1, Short)
        Me.JrBtnNet12.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet12.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet12.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet12.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet12.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet12.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet12.BotRedondeo = CType(0, Short)
        Me.JrBtnNet12.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet12.Location = New System.Drawing.Point(137, 350)
        Me.JrBtnNet12.Name = "JrBtnNet12"
        Me.JrBtnNet12.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet12.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet12.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet12.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet12.ShapeAlto = CType(60, Short)
        Me.JrBtnNet12.ShapeAncho = CType(180, Short)
        Me.JrBtnNet12.ShapeBorde = CType(1, Short)
        Me.JrBtnNet12.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet12.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet12.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet12.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet12.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet12.T3DBisel = CType(10, Short)
        Me.JrBtnNet12.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet12.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet12.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet12.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.TabIndex = 347
        Me.JrBtnNet12.Text = "JrBtnNet12"
        Me.JrBtnNet12.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet12.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet12.Texto = "Y"
        Me.JrBtnNet12.TextoColor = System.Drawing.Color.Blue
        Me.JrBtnNet12.TextoFadeX = CType(0, Short)
        Me.JrBtnNet12.TextoFadeY = CType(0, Short)
        Me.JrBtnNet12.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet12.TextoOrwide = CType(0, Short)
        Me.JrBtnNet12.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet12.Value = False
        '
        'JrBtnNet15
        '
        Me.JrBtnNet15.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet15.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BordeEsquinaMixto = True
        Me.JrBtnNet15.BotonBisel = CType(1, Short)
        Me.JrBtnNet15.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet15.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet15.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet15.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet15.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet15.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet15.BotRedondeo = CType(0, Short)
        Me.JrBtnNet15.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet15.Location = New System.Drawing.Point(281, 353)
        Me.JrBtnNet15.Name = "JrBtnNet15"
        Me.JrBtnNet15.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet15.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet15.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet15.ShapeAlto = CType(60, Short)
        Me.JrBtnNet15.ShapeAncho = CType(180, Short)
        Me.JrBtnNet15.ShapeBorde = CType(1, Short)
        Me.JrBtnNet15.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet15.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet15.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet15.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet15.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet15.T3DBisel = CType(10, Short)
        Me.JrBtnNet15.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet15.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet15.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet15.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.TabIndex = 346
        Me.JrBtnNet15.Text = "JrBtnNet15"
        Me.JrBtnNet15.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet15.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet15.Texto = "X"
        Me.JrBtnNet15.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.TextoFadeX = CType(0, Short)
        Me.JrBtnNet15.TextoFadeY = CType(0, Short)
        Me.JrBtnNet15.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet15.TextoOrwide = CType(0, Short)
        Me.JrBtnNet15.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet15.Value = False
        '
        'JrBtnNet16
        '
        Me.JrBtnNet16.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet16.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.BordeEsquinaMixto = True
        Me.JrBtnNet16.BotonBisel = CType(1, Short)
        Me.JrBtnNet16.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet16.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet16.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet16.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet16.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet16.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet16.BotRedondeo = CType(0, Short)
        Me.JrBtnNet16.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet16.Location = New System.Drawing.Point(137, 228)
        Me.JrBtnNet16.Name = "JrBtnNet16"
        Me.JrBtnNet16.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet16.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet16.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet16.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet16.ShapeAlto = CType(60, Short)
        Me.JrBtnNet16.ShapeAncho = CType(180, Short)
        Me.JrBtnNet16.ShapeBorde = CType(1, Short)
        Me.JrBtnNet16.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet16.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet16.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet16.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet16.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet16.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet16.T3DBisel = CType(10, Short)
        Me.JrBtnNet16.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet16.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet16.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet16.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet16.TabIndex = 349
        Me.JrBtnNet16.Text = "JrBtnNet16"
        Me.JrBtnNet16.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet16.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet16.Texto = "Y"
        Me.JrBtnNet16.TextoColor = System.Drawing.Color.Blue
        Me.JrBtnNet16.TextoFadeX = CType(0, Short)
        Me.JrBtnNet16.TextoFadeY = CType(0, Short)
        Me.JrBtnNet16.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet16.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet16.TextoOrwide = CType(0, Short)
        Me.JrBtnNet16.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet16.Value = False
        '
        'JrBtnNet17
        '
        Me.JrBtnNet17.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet17.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.BordeEsquinaMixto = True
        Me.JrBtnNet17.BotonBisel = CType(1, Short)
        Me.JrBtnNet17.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet17.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet17.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet17.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet17.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet17.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet17.BotRedondeo = CType(0, Short)
        Me.JrBtnNet17.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet17.Location = New System.Drawing.Point(457, 353)
        Me.JrBtnNet17.Name = "JrBtnNet17"
        Me.JrBtnNet17.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet17.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet17.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet17.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet17.ShapeAlto = CType(60, Short)
        Me.JrBtnNet17.ShapeAncho = CType(180, Short)
        Me.JrBtnNet17.ShapeBorde = CType(1, Short)
        Me.JrBtnNet17.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet17.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet17.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet17.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet17.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet17.T3DBisel = CType(10, Short)
        Me.JrBtnNet17.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet17.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet17.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet17.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.TabIndex = 348
        Me.JrBtnNet17.Text = "JrBtnNet17"
        Me.JrBtnNet17.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet17.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet17.Texto = "X"
        Me.JrBtnNet17.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet17.TextoFadeX = CType(0, Short)
        Me.JrBtnNet17.TextoFadeY = CType(0, Short)
        Me.JrBtnNet17.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet17.TextoOrwide = CType(0, Short)
        Me.JrBtnNet17.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet17.Value = False
        '
        'JrBtnNet19
        '
        Me.JrBtnNet19.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet19.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet19.BordeEsquinaMixto = True
        Me.JrBtnNet19.BotonBisel = CType(1, Short)
        Me.JrBtnNet19.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet19.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet19.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet19.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet19.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet19.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet19.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet19.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet19.BotRedondeo = CType(0, Short)
        Me.JrBtnNet19.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet19.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet19.Location = New System.Drawing.Point(607, 355)
        Me.JrBtnNet19.Name = "JrBtnNet19"
        Me.JrBtnNet19.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet19.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet19.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet19.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet19.ShapeAlto = CType(60, Short)
        Me.JrBtnNet19.ShapeAncho = CType(180, Short)
        Me.JrBtnNet19.ShapeBorde = CType(1, Short)
        Me.JrBtnNet19.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet19.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet19.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet19.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet19.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet19.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet19.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet19.T3DBisel = CType(10, Short)
        Me.JrBtnNet19.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet19.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet19.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet19.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet19.TabIndex = 350
        Me.JrBtnNet19.Text = "JrBtnNet19"
        Me.JrBtnNet19.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet19.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet19.Texto = "X"
        Me.JrBtnNet19.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet19.TextoFadeX = CType(0, Short)
        Me.JrBtnNet19.TextoFadeY = CType(0, Short)
        Me.JrBtnNet19.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet19.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet19.TextoOrwide = CType(0, Short)
        Me.JrBtnNet19.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet19.Value = False
        '
        'JrBtnNet21
        '
        Me.JrBtnNet21.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet21.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet21.BordeEsquinaMixto = True
        Me.JrBtnNet21.BotonBisel = CType(1, Short)
        Me.JrBtnNet21.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet21.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet21.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet21.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet21.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet21.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet21.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet21.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet21.BotRedondeo = CType(0, Short)
        Me.JrBtnNet21.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet21.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet21.Location = New System.Drawing.Point(775, 356)
        Me.JrBtnNet21.Name = "JrBtnNet21"
        Me.JrBtnNet21.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet21.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet21.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet21.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet21.ShapeAlto = CType(60, Short)
        Me.JrBtnNet21.ShapeAncho = CType(180, Short)
        Me.JrBtnNet21.ShapeBorde = CType(1, Short)
        Me.JrBtnNet21.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet21.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet21.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet21.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet21.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet21.Size = New System.Drawing.Size(48, 36)
        Me.JrBtnNet21.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet21.T3DBisel = CType(10, Short)
        Me.JrBtnNet21.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet21.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet21.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet21.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet21.TabIndex = 352
        Me.JrBtnNet21.Text = "JrBtnNet21"
        Me.JrBtnNet21.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet21.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet21.Texto = "X"
        Me.JrBtnNet21.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet21.TextoFadeX = CType(0, Short)
        Me.JrBtnNet21.TextoFadeY = CType(0, Short)
        Me.JrBtnNet21.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet21.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet21.TextoOrwide = CType(0, Short)
        Me.JrBtnNet21.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet21.Value = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Image = My.Resources.Resources.exit2
        Me.cmdClose.Location = New System.Drawing.Point(720, 451)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(131, 44)
        Me.cmdClose.TabIndex = 354
        Me.cmdClose.Text = "&Salir"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'JrBtnNet22
        '
        Me.JrBtnNet22.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet22.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet22.BordeEsquinaMixto = True
        Me.JrBtnNet22.BotonBisel = CType(1, Short)
        Me.JrBtnNet22.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet22.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet22.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet22.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet22.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet22.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet22.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet22.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Hget
        Me.JrBtnNet22.BotRedondeo = CType(0, Short)
        Me.JrBtnNet22.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet22.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet22.Location = New System.Drawing.Point(380, 59)
        Me.JrBtnNet22.Name = "JrBtnNet22"
        Me.JrBtnNet22.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet22.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet22.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet22.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet22.ShapeAlto = CType(60, Short)
        Me.JrBtnNet22.ShapeAncho = CType(180, Short)
        Me.JrBtnNet22.ShapeBorde = CType(1, Short)
        Me.JrBtnNet22.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet22.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet22.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet22.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet22.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet22.Size = New System.Drawing.Size(259, 36)
        Me.JrBtnNet22.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet22.T3DBisel = CType(10, Short)
        Me.JrBtnNet22.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet22.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet22.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet22.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet22.TabIndex = 355
        Me.JrBtnNet22.Text = "JrBtnNet22"
        Me.JrBtnNet22.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.left
        Me.JrBtnNet22.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet22.Texto = "Coordenadas de hoja Impresa"
        Me.JrBtnNet22.TextoColor = System.Drawing.Color.Yellow
        Me.JrBtnNet22.TextoFadeX = CType(0, Short)
        Me.JrBtnNet22.TextoFadeY = CType(0, Short)
        Me.JrBtnNet22.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet22.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet22.TextoOrwide = CType(0, Short)
        Me.JrBtnNet22.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet22.Value = False
        '
        'JrBtnNet18
        '
        Me.JrBtnNet18.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet18.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BordeEsquinaMixto = True
        Me.JrBtnNet18.BotonBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet18.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet18.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet18.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet18.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet18.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Vget
        Me.JrBtnNet18.BotRedondeo = CType(0, Short)
        Me.JrBtnNet18.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet18.Location = New System.Drawing.Point(7, 133)
        Me.JrBtnNet18.Name = "JrBtnNet18"
        Me.JrBtnNet18.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet18.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet18.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet18.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet18.ShapeAlto = CType(60, Short)
        Me.JrBtnNet18.ShapeAncho = CType(180, Short)
        Me.JrBtnNet18.ShapeBorde = CType(1, Short)
        Me.JrBtnNet18.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet18.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet18.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet18.Size = New System.Drawing.Size(122, 53)
        Me.JrBtnNet18.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet18.T3DBisel = CType(10, Short)
        Me.JrBtnNet18.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet18.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet18.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet18.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.TabIndex = 356
        Me.JrBtnNet18.Text = "JrBtnNet18"
        Me.JrBtnNet18.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet18.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet18.Texto = "Encabezado"
        Me.JrBtnNet18.TextoColor = System.Drawing.Color.Lime
        Me.JrBtnNet18.TextoFadeX = CType(0, Short)
        Me.JrBtnNet18.TextoFadeY = CType(0, Short)
        Me.JrBtnNet18.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet18.TextoOrwide = CType(0, Short)
        Me.JrBtnNet18.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet18.Value = False
        '
        'JrBtnNet20
        '
        Me.JrBtnNet20.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet20.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BordeEsquinaMixto = True
        Me.JrBtnNet20.BotonBisel = CType(1, Short)
        Me.JrBtnNet20.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet20.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet20.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet20.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet20.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet20.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Vget
        Me.JrBtnNet20.BotRedondeo = CType(0, Short)
        Me.JrBtnNet20.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet20.Location = New System.Drawing.Point(7, 255)
        Me.JrBtnNet20.Name = "JrBtnNet20"
        Me.JrBtnNet20.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet20.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet20.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet20.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet20.ShapeAlto = CType(60, Short)
        Me.JrBtnNet20.ShapeAncho = CType(180, Short)
        Me.JrBtnNet20.ShapeBorde = CType(1, Short)
        Me.JrBtnNet20.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet20.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet20.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet20.Size = New System.Drawing.Size(122, 48)
        Me.JrBtnNet20.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet20.T3DBisel = CType(10, Short)
        Me.JrBtnNet20.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet20.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet20.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet20.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.TabIndex = 357
        Me.JrBtnNet20.Text = "JrBtnNet20"
        Me.JrBtnNet20.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet20.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet20.Texto = "Titulos"
        Me.JrBtnNet20.TextoColor = System.Drawing.Color.Lime
        Me.JrBtnNet20.TextoFadeX = CType(0, Short)
        Me.JrBtnNet20.TextoFadeY = CType(0, Short)
        Me.JrBtnNet20.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet20.TextoOrwide = CType(0, Short)
        Me.JrBtnNet20.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet20.Value = False
        '
        'JrBtnNet23
        '
        Me.JrBtnNet23.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet23.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet23.BordeEsquinaMixto = True
        Me.JrBtnNet23.BotonBisel = CType(1, Short)
        Me.JrBtnNet23.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet23.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet23.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet23.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet23.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet23.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet23.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet23.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Vget
        Me.JrBtnNet23.BotRedondeo = CType(0, Short)
        Me.JrBtnNet23.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet23.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet23.Location = New System.Drawing.Point(7, 380)
        Me.JrBtnNet23.Name = "JrBtnNet23"
        Me.JrBtnNet23.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet23.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet23.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet23.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet23.ShapeAlto = CType(60, Short)
        Me.JrBtnNet23.ShapeAncho = CType(180, Short)
        Me.JrBtnNet23.ShapeBorde = CType(1, Short)
        Me.JrBtnNet23.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet23.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet23.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet23.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet23.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet23.Size = New System.Drawing.Size(122, 48)
        Me.JrBtnNet23.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet23.T3DBisel = CType(10, Short)
        Me.JrBtnNet23.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet23.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet23.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet23.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet23.TabIndex = 358
        Me.JrBtnNet23.Text = "JrBtnNet23"
        Me.JrBtnNet23.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet23.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet23.Texto = "Totales"
        Me.JrBtnNet23.TextoColor = System.Drawing.Color.Lime
        Me.JrBtnNet23.TextoFadeX = CType(0, Short)
        Me.JrBtnNet23.TextoFadeY = CType(0, Short)
        Me.JrBtnNet23.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet23.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet23.TextoOrwide = CType(0, Short)
        Me.JrBtnNet23.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet23.Value = False
        '
        'JrBtnNet24
        '
        Me.JrBtnNet24.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.[Boton_Bisel]
        Me.JrBtnNet24.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet24.BordeEsquinaMixto = True
        Me.JrBtnNet24.BotonBisel = CType(1, Short)
        Me.JrBtnNet24.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sin_Borde
        Me.JrBtnNet24.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet24.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet24.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet24.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet24.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet24.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet24.BotonGradiente = JRBtnNets.JRBtnNet.Fade.From_Center_Vget
        Me.JrBtnNet24.BotRedondeo = CType(0, Short)
        Me.JrBtnNet24.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Sin_Focus
        Me.JrBtnNet24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet24.Función = JRBtnNets.JRBtnNet.FuncConstants.Sin_Función
        Me.JrBtnNet24.Location = New System.Drawing.Point(7, 309)
        Me.JrBtnNet24.Name = "JrBtnNet24"
        Me.JrBtnNet24.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet24.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet24.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.[Center]
        Me.JrBtnNet24.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Middle
        Me.JrBtnNet24.ShapeAlto = CType(60, Short)
        Me.JrBtnNet24.ShapeAncho = CType(180, Short)
        Me.JrBtnNet24.ShapeBorde = CType(1, Short)
        Me.JrBtnNet24.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet24.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Stroke
        Me.JrBtnNet24.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet24.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DarkDownwardDiagonal
        Me.JrBtnNet24.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.sinShape
        Me.JrBtnNet24.Size = New System.Drawing.Size(122, 48)
        Me.JrBtnNet24.T3D = JRBtnNets.JRBtnNet.TextConstants.T3D_Bisel
        Me.JrBtnNet24.T3DBisel = CType(10, Short)
        Me.JrBtnNet24.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet24.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet24.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet24.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet24.TabIndex = 359
        Me.JrBtnNet24.Text = "JrBtnNet24"
        Me.JrBtnNet24.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.[Center]
        Me.JrBtnNet24.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Middle
        Me.JrBtnNet24.Texto = "Artículos"
        Me.JrBtnNet24.TextoColor = System.Drawing.Color.Lime
        Me.JrBtnNet24.TextoFadeX = CType(0, Short)
        Me.JrBtnNet24.TextoFadeY = CType(0, Short)
        Me.JrBtnNet24.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet24.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.OR_Sin_Orientacion
        Me.JrBtnNet24.TextoOrwide = CType(0, Short)
        Me.JrBtnNet24.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Down
        Me.JrBtnNet24.Value = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(346, 475)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 13)
        Me.Label2.TabIndex = 361
        Me.Label2.Text = "Ajuste Salto de Hoja  (+/-) :"
        '
        'SaltoHoja
        '
        Me.SaltoHoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaltoHoja.Location = New System.Drawing.Point(484, 468)
        Me.SaltoHoja.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.SaltoHoja.Name = "SaltoHoja"
        Me.SaltoHoja.Size = New System.Drawing.Size(48, 26)
        Me.SaltoHoja.TabIndex = 360
        Me.SaltoHoja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SaltarSiguienteHoja
        '
        Me.SaltarSiguienteHoja.AutoSize = True
        Me.SaltarSiguienteHoja.Location = New System.Drawing.Point(440, 435)
        Me.SaltarSiguienteHoja.Name = "SaltarSiguienteHoja"
        Me.SaltarSiguienteHoja.Size = New System.Drawing.Size(134, 17)
        Me.SaltarSiguienteHoja.TabIndex = 362
        Me.SaltarSiguienteHoja.Text = "Saltar a Hoja Siguiente"
        Me.SaltarSiguienteHoja.UseVisualStyleBackColor = True
        '
        'ConfiguracionPreforma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(911, 542)
        Me.Controls.Add(Me.SaltarSiguienteHoja)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SaltoHoja)
        Me.Controls.Add(Me.JrBtnNet24)
        Me.Controls.Add(Me.JrBtnNet23)
        Me.Controls.Add(Me.JrBtnNet20)
        Me.Controls.Add(Me.JrBtnNet18)
        Me.Controls.Add(Me.JrBtnNet22)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.JrBtnNet21)
        Me.Controls.Add(Me.JrBtnNet19)
        Me.Controls.Add(Me.JrBtnNet16)
        Me.Controls.Add(Me.JrBtnNet17)
        Me.Controls.Add(Me.JrBtnNet12)
        Me.Controls.Add(Me.JrBtnNet15)
        Me.Controls.Add(Me.JrBtnNet11)
        Me.Controls.Add(Me.JrBtnNet10)
        Me.Controls.Add(Me.JrBtnNet9)
        Me.Controls.Add(Me.JrBtnNet8)
        Me.Controls.Add(Me.JrBtnNet7)
        Me.Controls.Add(Me.JrBtnNet5)
        Me.Controls.Add(Me.JrBtnNet6)
        Me.Controls.Add(Me.JrBtnNet4)
        Me.Controls.Add(Me.JrBtnNet3)
        Me.Controls.Add(Me.JrBtnNet2)
        Me.Controls.Add(Me.JrBtnNet1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RENGLONES)
        Me.Controls.Add(Me.IMX)
        Me.Controls.Add(Me.Importe)
        Me.Controls.Add(Me.PX)
        Me.Controls.Add(Me.Precio)
        Me.Controls.Add(Me.DEX)
        Me.Controls.Add(Me.Detalle)
        Me.Controls.Add(Me.COX)
        Me.Controls.Add(Me.Cod)
        Me.Controls.Add(Me.CAX)
        Me.Controls.Add(Me.Cant)
        Me.Controls.Add(Me.TX)
        Me.Controls.Add(Me.Total)
        Me.Controls.Add(Me.IVAX)
        Me.Controls.Add(Me.IVACheck)
        Me.Controls.Add(Me.SUY)
        Me.Controls.Add(Me.SUX)
        Me.Controls.Add(Me.SubTot)
        Me.Controls.Add(Me.SY)
        Me.Controls.Add(Me.SX)
        Me.Controls.Add(Me.SubTotal)
        Me.Controls.Add(Me.VY)
        Me.Controls.Add(Me.VX)
        Me.Controls.Add(Me.Venta)
        Me.Controls.Add(Me.CUY)
        Me.Controls.Add(Me.CUX)
        Me.Controls.Add(Me.CUIT)
        Me.Controls.Add(Me.IY)
        Me.Controls.Add(Me.IX)
        Me.Controls.Add(Me.IVA)
        Me.Controls.Add(Me.DY)
        Me.Controls.Add(Me.DX)
        Me.Controls.Add(Me.Domicilio)
        Me.Controls.Add(Me.CY)
        Me.Controls.Add(Me.CX)
        Me.Controls.Add(Me.Cliente)
        Me.Controls.Add(Me.FY)
        Me.Controls.Add(Me.FX)
        Me.Controls.Add(Me.Fecha)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Name = "ConfiguracionPreforma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuracion Preforma"
        CType(Me.RENGLONES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaltoHoja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents Fecha As System.Windows.Forms.CheckBox
    Friend WithEvents FX As System.Windows.Forms.TextBox
    Friend WithEvents FY As System.Windows.Forms.TextBox
    Friend WithEvents Cliente As System.Windows.Forms.CheckBox
    Friend WithEvents CY As System.Windows.Forms.TextBox
    Friend WithEvents CX As System.Windows.Forms.TextBox
    Friend WithEvents DY As System.Windows.Forms.TextBox
    Friend WithEvents DX As System.Windows.Forms.TextBox
    Friend WithEvents Domicilio As System.Windows.Forms.CheckBox
    Friend WithEvents IY As System.Windows.Forms.TextBox
    Friend WithEvents IX As System.Windows.Forms.TextBox
    Friend WithEvents IVA As System.Windows.Forms.CheckBox
    Friend WithEvents CUY As System.Windows.Forms.TextBox
    Friend WithEvents CUX As System.Windows.Forms.TextBox
    Friend WithEvents CUIT As System.Windows.Forms.CheckBox
    Friend WithEvents VY As System.Windows.Forms.TextBox
    Friend WithEvents VX As System.Windows.Forms.TextBox
    Friend WithEvents Venta As System.Windows.Forms.CheckBox
    Friend WithEvents SY As System.Windows.Forms.TextBox
    Friend WithEvents SX As System.Windows.Forms.TextBox
    Friend WithEvents SubTotal As System.Windows.Forms.CheckBox
    Friend WithEvents SUY As System.Windows.Forms.TextBox
    Friend WithEvents SUX As System.Windows.Forms.TextBox
    Friend WithEvents SubTot As System.Windows.Forms.CheckBox
    Friend WithEvents IVAX As System.Windows.Forms.TextBox
    Friend WithEvents IVACheck As System.Windows.Forms.CheckBox
    Friend WithEvents TX As System.Windows.Forms.TextBox
    Friend WithEvents Total As System.Windows.Forms.CheckBox
    Friend WithEvents CAX As System.Windows.Forms.TextBox
    Friend WithEvents Cant As System.Windows.Forms.CheckBox
    Friend WithEvents COX As System.Windows.Forms.TextBox
    Friend WithEvents Cod As System.Windows.Forms.CheckBox
    Friend WithEvents DEX As System.Windows.Forms.TextBox
    Friend WithEvents Detalle As System.Windows.Forms.CheckBox
    Friend WithEvents PX As System.Windows.Forms.TextBox
    Friend WithEvents Precio As System.Windows.Forms.CheckBox
    Friend WithEvents IMX As System.Windows.Forms.TextBox
    Friend WithEvents Importe As System.Windows.Forms.CheckBox
    Friend WithEvents RENGLONES As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet2 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet3 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet4 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet5 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet6 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet8 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet9 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet10 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet11 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet12 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet15 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet16 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet17 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet19 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet21 As JRBtnNets.JRBtnNet
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet22 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet18 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet20 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet23 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet24 As JRBtnNets.JRBtnNet
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SaltoHoja As System.Windows.Forms.NumericUpDown
    Friend WithEvents SaltarSiguienteHoja As System.Windows.Forms.CheckBox
End Class
