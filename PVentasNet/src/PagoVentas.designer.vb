Partial Class PagoVentas
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Pago1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Saldo1 = New System.Windows.Forms.Label()
        Me.PanelComandos = New System.Windows.Forms.Panel()
        Me.CancelarPagos = New JRBtnNets.JRBtnNet()
        Me.BorrarPagos = New JRBtnNets.JRBtnNet()
        Me.Pagar = New JRBtnNets.JRBtnNet()
        Me.Saldo2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Pago2 = New System.Windows.Forms.TextBox()
        Me.Saldo3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Pago3 = New System.Windows.Forms.TextBox()
        Me.CodigoCliente = New System.Windows.Forms.TextBox()
        Me.NombreCliente = New System.Windows.Forms.TextBox()
        Me.DocumentoCliente = New System.Windows.Forms.TextBox()
        Me.ElejirCliente = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DeudaCliente = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DeudaTotalCliente = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.VueltoPago = New JRBtnNets.JRBtnNet()
        Me.Titulo = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet5 = New JRBtnNets.JRBtnNet()
        Me.TipoPago3 = New JRBtnNets.JRBtnNet()
        Me.TipoPago2 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet12 = New JRBtnNets.JRBtnNet()
        Me.TipoPago1 = New JRBtnNets.JRBtnNet()
        Me.SubTotalVenta = New JRBtnNets.JRBtnNet()
        Me.Pie = New JRBtnNets.JRBtnNet()
        Me.ImprimirTicket = New System.Drawing.Printing.PrintDocument()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RecargoVenta = New System.Windows.Forms.TextBox()
        Me.BonificacionVenta = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TotalVenta = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet15 = New JRBtnNets.JRBtnNet()
        Me.DevolucionEnvases = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AgregarNota = New JRBtnNets.JRBtnNet()
        Me.ImprimirFacturaA = New System.Drawing.Printing.PrintDocument()
        Me.AgregarCliente = New System.Windows.Forms.Button()
        Me.ImprimirFacturaABCX = New System.Drawing.Printing.PrintDocument()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ImprimirCotizacion = New System.Drawing.Printing.PrintDocument()
        Me.ComboDoc = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NroCopias = New System.Windows.Forms.NumericUpDown()
        Me.Comprobante = New System.Windows.Forms.CheckBox()
        Me.Nota = New System.Windows.Forms.RichTextBox()
        Me.BorrarNota = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TamañoFuente = New System.Windows.Forms.NumericUpDown()
        Me.MediaHoja = New System.Windows.Forms.CheckBox()
        Me.HojaPreimpresaFacturaA = New System.Drawing.Printing.PrintDocument()
        Me.HojaPreimpresaFacturaBCX = New System.Drawing.Printing.PrintDocument()
        Me.PanelComandos.SuspendLayout()
        CType(Me.NroCopias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TamañoFuente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pago1
        '
        Me.Pago1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pago1.Location = New System.Drawing.Point(398, 262)
        Me.Pago1.Name = "Pago1"
        Me.Pago1.Size = New System.Drawing.Size(186, 29)
        Me.Pago1.TabIndex = 92
        Me.ToolTip1.SetToolTip(Me.Pago1, "Ingrese Monto y después de Enter")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(591, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 24)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Saldo :"
        Me.Label1.Visible = False
        '
        'Saldo1
        '
        Me.Saldo1.AutoSize = True
        Me.Saldo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Saldo1.Location = New System.Drawing.Point(670, 264)
        Me.Saldo1.Name = "Saldo1"
        Me.Saldo1.Size = New System.Drawing.Size(49, 24)
        Me.Saldo1.TabIndex = 94
        Me.Saldo1.Text = "0,00"
        Me.Saldo1.Visible = False
        '
        'PanelComandos
        '
        Me.PanelComandos.BackColor = System.Drawing.SystemColors.Control
        Me.PanelComandos.Controls.Add(Me.CancelarPagos)
        Me.PanelComandos.Controls.Add(Me.BorrarPagos)
        Me.PanelComandos.Controls.Add(Me.Pagar)
        Me.PanelComandos.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelComandos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelComandos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelComandos.Location = New System.Drawing.Point(0, 549)
        Me.PanelComandos.Name = "PanelComandos"
        Me.PanelComandos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PanelComandos.Size = New System.Drawing.Size(844, 53)
        Me.PanelComandos.TabIndex = 103
        Me.PanelComandos.TabStop = True
        '
        'CancelarPagos
        '
        Me.CancelarPagos.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Moderno
        Me.CancelarPagos.BackColor = System.Drawing.SystemColors.Control
        Me.CancelarPagos.BordeEsquinaMixto = True
        Me.CancelarPagos.BotonBisel = CType(1, Short)
        Me.CancelarPagos.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Moderno
        Me.CancelarPagos.BotonBordeBisel = CType(1, Short)
        Me.CancelarPagos.BotonBordeMeseta = CType(0, Short)
        Me.CancelarPagos.BotonColor1 = System.Drawing.Color.White
        Me.CancelarPagos.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelarPagos.BotonColor3 = System.Drawing.Color.DarkGray
        Me.CancelarPagos.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.CancelarPagos.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFade
        Me.CancelarPagos.BotRedondeo = CType(3, Short)
        Me.CancelarPagos.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Inside
        Me.CancelarPagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelarPagos.Función = JRBtnNets.JRBtnNet.FuncConstants.ActionButton
        Me.CancelarPagos.Location = New System.Drawing.Point(563, 7)
        Me.CancelarPagos.Name = "CancelarPagos"
        Me.CancelarPagos.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CancelarPagos.SelectGrupo = CType(0, Byte)
        Me.CancelarPagos.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.CancelarPagos.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.CancelarPagos.ShapeAlto = CType(60, Short)
        Me.CancelarPagos.ShapeAncho = CType(180, Short)
        Me.CancelarPagos.ShapeBorde = CType(1, Short)
        Me.CancelarPagos.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CancelarPagos.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.CancelarPagos.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CancelarPagos.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.CancelarPagos.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.CancelarPagos.Size = New System.Drawing.Size(231, 40)
        Me.CancelarPagos.T3D = JRBtnNets.JRBtnNet.TextConstants.FADE
        Me.CancelarPagos.T3DBisel = CType(10, Short)
        Me.CancelarPagos.T3DColorBisel = System.Drawing.Color.White
        Me.CancelarPagos.T3DProfSombra = CType(7, Short)
        Me.CancelarPagos.T3DSombraColor1 = System.Drawing.Color.Black
        Me.CancelarPagos.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.CancelarPagos.TabIndex = 89
        Me.CancelarPagos.Text = "JRBtnNet7"
        Me.CancelarPagos.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.CancelarPagos.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.CancelarPagos.Texto = "(F12) Cancelar Pago"
        Me.CancelarPagos.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelarPagos.TextoFadeX = CType(0, Short)
        Me.CancelarPagos.TextoFadeY = CType(0, Short)
        Me.CancelarPagos.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelarPagos.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.CancelarPagos.TextoOrwide = CType(0, Short)
        Me.CancelarPagos.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Presionado
        Me.CancelarPagos.Value = False
        '
        'BorrarPagos
        '
        Me.BorrarPagos.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Moderno
        Me.BorrarPagos.BackColor = System.Drawing.SystemColors.Control
        Me.BorrarPagos.BordeEsquinaMixto = True
        Me.BorrarPagos.BotonBisel = CType(1, Short)
        Me.BorrarPagos.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Moderno
        Me.BorrarPagos.BotonBordeBisel = CType(1, Short)
        Me.BorrarPagos.BotonBordeMeseta = CType(0, Short)
        Me.BorrarPagos.BotonColor1 = System.Drawing.Color.White
        Me.BorrarPagos.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BorrarPagos.BotonColor3 = System.Drawing.Color.DarkGray
        Me.BorrarPagos.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.BorrarPagos.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFade
        Me.BorrarPagos.BotRedondeo = CType(3, Short)
        Me.BorrarPagos.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Inside
        Me.BorrarPagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrarPagos.Función = JRBtnNets.JRBtnNet.FuncConstants.ActionButton
        Me.BorrarPagos.Location = New System.Drawing.Point(307, 7)
        Me.BorrarPagos.Name = "BorrarPagos"
        Me.BorrarPagos.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BorrarPagos.SelectGrupo = CType(0, Byte)
        Me.BorrarPagos.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.BorrarPagos.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.BorrarPagos.ShapeAlto = CType(60, Short)
        Me.BorrarPagos.ShapeAncho = CType(180, Short)
        Me.BorrarPagos.ShapeBorde = CType(1, Short)
        Me.BorrarPagos.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BorrarPagos.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.BorrarPagos.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BorrarPagos.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.BorrarPagos.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.BorrarPagos.Size = New System.Drawing.Size(231, 40)
        Me.BorrarPagos.T3D = JRBtnNets.JRBtnNet.TextConstants.FADE
        Me.BorrarPagos.T3DBisel = CType(10, Short)
        Me.BorrarPagos.T3DColorBisel = System.Drawing.Color.White
        Me.BorrarPagos.T3DProfSombra = CType(7, Short)
        Me.BorrarPagos.T3DSombraColor1 = System.Drawing.Color.Black
        Me.BorrarPagos.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.BorrarPagos.TabIndex = 88
        Me.BorrarPagos.Text = "JRBtnNet8"
        Me.BorrarPagos.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.BorrarPagos.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.BorrarPagos.Texto = "(F5,Esc) Borrar Pagos"
        Me.BorrarPagos.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BorrarPagos.TextoFadeX = CType(0, Short)
        Me.BorrarPagos.TextoFadeY = CType(0, Short)
        Me.BorrarPagos.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrarPagos.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.BorrarPagos.TextoOrwide = CType(0, Short)
        Me.BorrarPagos.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Presionado
        Me.BorrarPagos.Value = False
        '
        'Pagar
        '
        Me.Pagar.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Moderno
        Me.Pagar.BackColor = System.Drawing.SystemColors.Control
        Me.Pagar.BordeEsquinaMixto = True
        Me.Pagar.BotonBisel = CType(1, Short)
        Me.Pagar.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Moderno
        Me.Pagar.BotonBordeBisel = CType(1, Short)
        Me.Pagar.BotonBordeMeseta = CType(0, Short)
        Me.Pagar.BotonColor1 = System.Drawing.Color.White
        Me.Pagar.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Pagar.BotonColor3 = System.Drawing.Color.DarkGray
        Me.Pagar.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.Pagar.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFade
        Me.Pagar.BotRedondeo = CType(3, Short)
        Me.Pagar.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Inside
        Me.Pagar.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pagar.Función = JRBtnNets.JRBtnNet.FuncConstants.ActionButton
        Me.Pagar.Location = New System.Drawing.Point(51, 7)
        Me.Pagar.Name = "Pagar"
        Me.Pagar.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pagar.SelectGrupo = CType(0, Byte)
        Me.Pagar.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.Pagar.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.Pagar.ShapeAlto = CType(60, Short)
        Me.Pagar.ShapeAncho = CType(180, Short)
        Me.Pagar.ShapeBorde = CType(1, Short)
        Me.Pagar.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pagar.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.Pagar.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pagar.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.Pagar.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.Pagar.Size = New System.Drawing.Size(231, 40)
        Me.Pagar.T3D = JRBtnNets.JRBtnNet.TextConstants.FADE
        Me.Pagar.T3DBisel = CType(10, Short)
        Me.Pagar.T3DColorBisel = System.Drawing.Color.White
        Me.Pagar.T3DProfSombra = CType(7, Short)
        Me.Pagar.T3DSombraColor1 = System.Drawing.Color.Black
        Me.Pagar.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Pagar.TabIndex = 87
        Me.Pagar.Text = "JRBtnNet9"
        Me.Pagar.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.Pagar.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.Pagar.Texto = "(F9)  Pagar"
        Me.Pagar.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pagar.TextoFadeX = CType(0, Short)
        Me.Pagar.TextoFadeY = CType(0, Short)
        Me.Pagar.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pagar.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.Pagar.TextoOrwide = CType(0, Short)
        Me.ToolTip1.SetToolTip(Me.Pagar, "De Enter Cuando está Seleccionado, o Clic o F9")
        Me.Pagar.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Presionado
        Me.Pagar.Value = False
        '
        'Saldo2
        '
        Me.Saldo2.AutoSize = True
        Me.Saldo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Saldo2.Location = New System.Drawing.Point(670, 306)
        Me.Saldo2.Name = "Saldo2"
        Me.Saldo2.Size = New System.Drawing.Size(49, 24)
        Me.Saldo2.TabIndex = 106
        Me.Saldo2.Text = "0,00"
        Me.Saldo2.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(591, 306)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 24)
        Me.Label4.TabIndex = 105
        Me.Label4.Text = "Saldo :"
        Me.Label4.Visible = False
        '
        'Pago2
        '
        Me.Pago2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pago2.Location = New System.Drawing.Point(398, 304)
        Me.Pago2.Name = "Pago2"
        Me.Pago2.Size = New System.Drawing.Size(186, 29)
        Me.Pago2.TabIndex = 104
        Me.ToolTip1.SetToolTip(Me.Pago2, "Ingrese Monto y después de Enter")
        Me.Pago2.Visible = False
        '
        'Saldo3
        '
        Me.Saldo3.AutoSize = True
        Me.Saldo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Saldo3.Location = New System.Drawing.Point(670, 347)
        Me.Saldo3.Name = "Saldo3"
        Me.Saldo3.Size = New System.Drawing.Size(49, 24)
        Me.Saldo3.TabIndex = 110
        Me.Saldo3.Text = "0,00"
        Me.Saldo3.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(591, 347)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 24)
        Me.Label6.TabIndex = 109
        Me.Label6.Text = "Saldo :"
        Me.Label6.Visible = False
        '
        'Pago3
        '
        Me.Pago3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pago3.Location = New System.Drawing.Point(398, 345)
        Me.Pago3.Name = "Pago3"
        Me.Pago3.Size = New System.Drawing.Size(186, 29)
        Me.Pago3.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.Pago3, "Ingrese Monto y después de Enter")
        Me.Pago3.Visible = False
        '
        'CodigoCliente
        '
        Me.CodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodigoCliente.Location = New System.Drawing.Point(66, 402)
        Me.CodigoCliente.Name = "CodigoCliente"
        Me.CodigoCliente.ReadOnly = True
        Me.CodigoCliente.Size = New System.Drawing.Size(76, 26)
        Me.CodigoCliente.TabIndex = 113
        Me.ToolTip1.SetToolTip(Me.CodigoCliente, "Ingerese Código de Cliente o búsquelo con F8")
        '
        'NombreCliente
        '
        Me.NombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NombreCliente.Location = New System.Drawing.Point(146, 402)
        Me.NombreCliente.Name = "NombreCliente"
        Me.NombreCliente.ReadOnly = True
        Me.NombreCliente.Size = New System.Drawing.Size(249, 26)
        Me.NombreCliente.TabIndex = 114
        '
        'DocumentoCliente
        '
        Me.DocumentoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocumentoCliente.Location = New System.Drawing.Point(399, 402)
        Me.DocumentoCliente.Name = "DocumentoCliente"
        Me.DocumentoCliente.ReadOnly = True
        Me.DocumentoCliente.Size = New System.Drawing.Size(173, 26)
        Me.DocumentoCliente.TabIndex = 115
        '
        'ElejirCliente
        '
        Me.ElejirCliente.BackColor = System.Drawing.SystemColors.Control
        Me.ElejirCliente.Cursor = System.Windows.Forms.Cursors.Default
        Me.ElejirCliente.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ElejirCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ElejirCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ElejirCliente.Location = New System.Drawing.Point(5, 398)
        Me.ElejirCliente.Name = "ElejirCliente"
        Me.ElejirCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ElejirCliente.Size = New System.Drawing.Size(57, 33)
        Me.ElejirCliente.TabIndex = 116
        Me.ElejirCliente.Text = "(F8)"
        Me.ElejirCliente.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(155, 386)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(46, 13)
        Me.Label15.TabIndex = 117
        Me.Label15.Text = "Cliente"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(411, 386)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "Documento"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(578, 386)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(92, 13)
        Me.Label8.TabIndex = 119
        Me.Label8.Text = "Deuda Anterior"
        '
        'DeudaCliente
        '
        Me.DeudaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeudaCliente.Location = New System.Drawing.Point(575, 402)
        Me.DeudaCliente.Name = "DeudaCliente"
        Me.DeudaCliente.ReadOnly = True
        Me.DeudaCliente.Size = New System.Drawing.Size(104, 26)
        Me.DeudaCliente.TabIndex = 120
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(75, 386)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 121
        Me.Label9.Text = "Código"
        '
        'DeudaTotalCliente
        '
        Me.DeudaTotalCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeudaTotalCliente.Location = New System.Drawing.Point(682, 402)
        Me.DeudaTotalCliente.Name = "DeudaTotalCliente"
        Me.DeudaTotalCliente.ReadOnly = True
        Me.DeudaTotalCliente.Size = New System.Drawing.Size(103, 26)
        Me.DeudaTotalCliente.TabIndex = 125
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(685, 387)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 124
        Me.Label10.Text = "Deuda Total :"
        '
        'VueltoPago
        '
        Me.VueltoPago.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VueltoPago.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Moderno
        Me.VueltoPago.BackColor = System.Drawing.SystemColors.Control
        Me.VueltoPago.BordeEsquinaMixto = True
        Me.VueltoPago.BotonBisel = CType(1, Short)
        Me.VueltoPago.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Redondo
        Me.VueltoPago.BotonBordeBisel = CType(4, Short)
        Me.VueltoPago.BotonBordeMeseta = CType(0, Short)
        Me.VueltoPago.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VueltoPago.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.VueltoPago.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VueltoPago.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.VueltoPago.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeHorizontal
        Me.VueltoPago.BotRedondeo = CType(0, Short)
        Me.VueltoPago.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoShow
        Me.VueltoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VueltoPago.Función = JRBtnNets.JRBtnNet.FuncConstants.Botón
        Me.VueltoPago.Location = New System.Drawing.Point(22, 443)
        Me.VueltoPago.Name = "VueltoPago"
        Me.VueltoPago.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VueltoPago.SelectGrupo = CType(0, Byte)
        Me.VueltoPago.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.VueltoPago.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.VueltoPago.ShapeAlto = CType(60, Short)
        Me.VueltoPago.ShapeAncho = CType(180, Short)
        Me.VueltoPago.ShapeBorde = CType(1, Short)
        Me.VueltoPago.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.VueltoPago.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.VueltoPago.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.VueltoPago.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.VueltoPago.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.VueltoPago.Size = New System.Drawing.Size(804, 44)
        Me.VueltoPago.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.VueltoPago.T3DBisel = CType(10, Short)
        Me.VueltoPago.T3DColorBisel = System.Drawing.Color.White
        Me.VueltoPago.T3DProfSombra = CType(5, Short)
        Me.VueltoPago.T3DSombraColor1 = System.Drawing.Color.White
        Me.VueltoPago.T3DSombraColor2 = System.Drawing.Color.Black
        Me.VueltoPago.TabIndex = 95
        Me.VueltoPago.Text = "JrBtnNet1"
        Me.VueltoPago.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.VueltoPago.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.VueltoPago.Texto = "Su Vuelto $ 100000,00"
        Me.VueltoPago.TextoColor = System.Drawing.Color.White
        Me.VueltoPago.TextoFadeX = CType(0, Short)
        Me.VueltoPago.TextoFadeY = CType(0, Short)
        Me.VueltoPago.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VueltoPago.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.VueltoPago.TextoOrwide = CType(0, Short)
        Me.VueltoPago.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.NoShow
        Me.VueltoPago.Value = False
        '
        'Titulo
        '
        Me.Titulo.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.Titulo.BackColor = System.Drawing.SystemColors.Control
        Me.Titulo.BordeEsquinaMixto = True
        Me.Titulo.BotonBisel = CType(1, Short)
        Me.Titulo.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Redondo
        Me.Titulo.BotonBordeBisel = CType(0, Short)
        Me.Titulo.BotonBordeMeseta = CType(0, Short)
        Me.Titulo.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Titulo.BotonColor2 = System.Drawing.Color.White
        Me.Titulo.BotonColor3 = System.Drawing.SystemColors.Control
        Me.Titulo.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.Titulo.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFade
        Me.Titulo.BotRedondeo = CType(0, Short)
        Me.Titulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.Titulo.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoShow
        Me.Titulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titulo.Función = JRBtnNets.JRBtnNet.FuncConstants.Botón
        Me.Titulo.Location = New System.Drawing.Point(0, 0)
        Me.Titulo.Name = "Titulo"
        Me.Titulo.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Titulo.SelectGrupo = CType(0, Byte)
        Me.Titulo.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.Titulo.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.Titulo.ShapeAlto = CType(60, Short)
        Me.Titulo.ShapeAncho = CType(180, Short)
        Me.Titulo.ShapeBorde = CType(1, Short)
        Me.Titulo.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Titulo.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.Titulo.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Titulo.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.Titulo.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.Titulo.Size = New System.Drawing.Size(844, 36)
        Me.Titulo.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.Titulo.T3DBisel = CType(10, Short)
        Me.Titulo.T3DColorBisel = System.Drawing.Color.White
        Me.Titulo.T3DProfSombra = CType(7, Short)
        Me.Titulo.T3DSombraColor1 = System.Drawing.Color.Black
        Me.Titulo.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Titulo.TabIndex = 122
        Me.Titulo.Text = "JrBtnNet10"
        Me.Titulo.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.Titulo.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.Titulo.Texto = "Pago Venta"
        Me.Titulo.TextoColor = System.Drawing.Color.White
        Me.Titulo.TextoFadeX = CType(0, Short)
        Me.Titulo.TextoFadeY = CType(0, Short)
        Me.Titulo.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titulo.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.Titulo.TextoOrwide = CType(0, Short)
        Me.Titulo.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.NoShow
        Me.Titulo.Value = False
        '
        'JrBtnNet5
        '
        Me.JrBtnNet5.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JrBtnNet5.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.BordeEsquinaMixto = True
        Me.JrBtnNet5.BotonBisel = CType(1, Short)
        Me.JrBtnNet5.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Redondo
        Me.JrBtnNet5.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet5.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet5.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet5.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet5.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFadeVert
        Me.JrBtnNet5.BotRedondeo = CType(0, Short)
        Me.JrBtnNet5.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoShow
        Me.JrBtnNet5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet5.Función = JRBtnNets.JRBtnNet.FuncConstants.Botón
        Me.JrBtnNet5.Location = New System.Drawing.Point(339, 259)
        Me.JrBtnNet5.Name = "JrBtnNet5"
        Me.JrBtnNet5.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet5.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet5.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.JrBtnNet5.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.JrBtnNet5.ShapeAlto = CType(60, Short)
        Me.JrBtnNet5.ShapeAncho = CType(180, Short)
        Me.JrBtnNet5.ShapeBorde = CType(1, Short)
        Me.JrBtnNet5.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet5.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet5.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet5.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.JrBtnNet5.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.JrBtnNet5.Size = New System.Drawing.Size(51, 36)
        Me.JrBtnNet5.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.JrBtnNet5.T3DBisel = CType(10, Short)
        Me.JrBtnNet5.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet5.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet5.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet5.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet5.TabIndex = 112
        Me.JrBtnNet5.Text = "JrBtnNet5"
        Me.JrBtnNet5.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.JrBtnNet5.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.JrBtnNet5.Texto = "(F3)"
        Me.JrBtnNet5.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet5.TextoFadeX = CType(0, Short)
        Me.JrBtnNet5.TextoFadeY = CType(0, Short)
        Me.JrBtnNet5.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet5.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JrBtnNet5.TextoOrwide = CType(0, Short)
        Me.JrBtnNet5.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.NoShow
        Me.JrBtnNet5.Value = False
        '
        'TipoPago3
        '
        Me.TipoPago3.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Moderno
        Me.TipoPago3.BackColor = System.Drawing.SystemColors.Control
        Me.TipoPago3.BordeEsquinaMixto = True
        Me.TipoPago3.BotonBisel = CType(1, Short)
        Me.TipoPago3.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Hundido
        Me.TipoPago3.BotonBordeBisel = CType(4, Short)
        Me.TipoPago3.BotonBordeMeseta = CType(0, Short)
        Me.TipoPago3.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TipoPago3.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TipoPago3.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TipoPago3.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.TipoPago3.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFade
        Me.TipoPago3.BotRedondeo = CType(3, Short)
        Me.TipoPago3.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Outside
        Me.TipoPago3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoPago3.Función = JRBtnNets.JRBtnNet.FuncConstants.ActionButton
        Me.TipoPago3.Location = New System.Drawing.Point(68, 343)
        Me.TipoPago3.Name = "TipoPago3"
        Me.TipoPago3.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TipoPago3.SelectGrupo = CType(0, Byte)
        Me.TipoPago3.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.TipoPago3.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.TipoPago3.ShapeAlto = CType(60, Short)
        Me.TipoPago3.ShapeAncho = CType(180, Short)
        Me.TipoPago3.ShapeBorde = CType(1, Short)
        Me.TipoPago3.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TipoPago3.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.TipoPago3.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TipoPago3.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.TipoPago3.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.TipoPago3.Size = New System.Drawing.Size(273, 33)
        Me.TipoPago3.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.TipoPago3.T3DBisel = CType(10, Short)
        Me.TipoPago3.T3DColorBisel = System.Drawing.Color.White
        Me.TipoPago3.T3DProfSombra = CType(5, Short)
        Me.TipoPago3.T3DSombraColor1 = System.Drawing.Color.White
        Me.TipoPago3.T3DSombraColor2 = System.Drawing.Color.Black
        Me.TipoPago3.TabIndex = 111
        Me.TipoPago3.Text = "JrBtnNet4"
        Me.TipoPago3.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.TipoPago3.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.TipoPago3.Texto = ""
        Me.TipoPago3.TextoColor = System.Drawing.Color.White
        Me.TipoPago3.TextoFadeX = CType(0, Short)
        Me.TipoPago3.TextoFadeY = CType(0, Short)
        Me.TipoPago3.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoPago3.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.TipoPago3.TextoOrwide = CType(0, Short)
        Me.TipoPago3.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Presionado
        Me.TipoPago3.Value = False
        Me.TipoPago3.Visible = False
        '
        'TipoPago2
        '
        Me.TipoPago2.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Moderno
        Me.TipoPago2.BackColor = System.Drawing.SystemColors.Control
        Me.TipoPago2.BordeEsquinaMixto = True
        Me.TipoPago2.BotonBisel = CType(1, Short)
        Me.TipoPago2.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Hundido
        Me.TipoPago2.BotonBordeBisel = CType(4, Short)
        Me.TipoPago2.BotonBordeMeseta = CType(0, Short)
        Me.TipoPago2.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TipoPago2.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TipoPago2.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TipoPago2.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.TipoPago2.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFade
        Me.TipoPago2.BotRedondeo = CType(3, Short)
        Me.TipoPago2.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Outside
        Me.TipoPago2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoPago2.Función = JRBtnNets.JRBtnNet.FuncConstants.ActionButton
        Me.TipoPago2.Location = New System.Drawing.Point(68, 302)
        Me.TipoPago2.Name = "TipoPago2"
        Me.TipoPago2.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TipoPago2.SelectGrupo = CType(0, Byte)
        Me.TipoPago2.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.TipoPago2.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.TipoPago2.ShapeAlto = CType(60, Short)
        Me.TipoPago2.ShapeAncho = CType(180, Short)
        Me.TipoPago2.ShapeBorde = CType(1, Short)
        Me.TipoPago2.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TipoPago2.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.TipoPago2.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TipoPago2.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.TipoPago2.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.TipoPago2.Size = New System.Drawing.Size(273, 33)
        Me.TipoPago2.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.TipoPago2.T3DBisel = CType(10, Short)
        Me.TipoPago2.T3DColorBisel = System.Drawing.Color.White
        Me.TipoPago2.T3DProfSombra = CType(5, Short)
        Me.TipoPago2.T3DSombraColor1 = System.Drawing.Color.White
        Me.TipoPago2.T3DSombraColor2 = System.Drawing.Color.Black
        Me.TipoPago2.TabIndex = 107
        Me.TipoPago2.Text = "JrBtnNet3"
        Me.TipoPago2.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.TipoPago2.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.TipoPago2.Texto = ""
        Me.TipoPago2.TextoColor = System.Drawing.Color.White
        Me.TipoPago2.TextoFadeX = CType(0, Short)
        Me.TipoPago2.TextoFadeY = CType(0, Short)
        Me.TipoPago2.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoPago2.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.TipoPago2.TextoOrwide = CType(0, Short)
        Me.TipoPago2.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Presionado
        Me.TipoPago2.Value = False
        Me.TipoPago2.Visible = False
        '
        'JrBtnNet12
        '
        Me.JrBtnNet12.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JrBtnNet12.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BordeEsquinaMixto = True
        Me.JrBtnNet12.BotonBisel = CType(1, Short)
        Me.JrBtnNet12.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Redondo
        Me.JrBtnNet12.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet12.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet12.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet12.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet12.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFadeVert
        Me.JrBtnNet12.BotRedondeo = CType(0, Short)
        Me.JrBtnNet12.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoShow
        Me.JrBtnNet12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.Función = JRBtnNets.JRBtnNet.FuncConstants.Botón
        Me.JrBtnNet12.Location = New System.Drawing.Point(2, 259)
        Me.JrBtnNet12.Name = "JrBtnNet12"
        Me.JrBtnNet12.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet12.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet12.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.JrBtnNet12.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.JrBtnNet12.ShapeAlto = CType(60, Short)
        Me.JrBtnNet12.ShapeAncho = CType(180, Short)
        Me.JrBtnNet12.ShapeBorde = CType(1, Short)
        Me.JrBtnNet12.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet12.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.JrBtnNet12.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.JrBtnNet12.Size = New System.Drawing.Size(51, 36)
        Me.JrBtnNet12.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.JrBtnNet12.T3DBisel = CType(10, Short)
        Me.JrBtnNet12.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet12.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet12.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet12.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.TabIndex = 102
        Me.JrBtnNet12.Text = "JrBtnNet12"
        Me.JrBtnNet12.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.JrBtnNet12.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.JrBtnNet12.Texto = "(F2)"
        Me.JrBtnNet12.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet12.TextoFadeX = CType(0, Short)
        Me.JrBtnNet12.TextoFadeY = CType(0, Short)
        Me.JrBtnNet12.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JrBtnNet12.TextoOrwide = CType(0, Short)
        Me.JrBtnNet12.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.NoShow
        Me.JrBtnNet12.Value = False
        '
        'TipoPago1
        '
        Me.TipoPago1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Moderno
        Me.TipoPago1.BackColor = System.Drawing.SystemColors.Control
        Me.TipoPago1.BordeEsquinaMixto = True
        Me.TipoPago1.BotonBisel = CType(1, Short)
        Me.TipoPago1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Hundido
        Me.TipoPago1.BotonBordeBisel = CType(4, Short)
        Me.TipoPago1.BotonBordeMeseta = CType(0, Short)
        Me.TipoPago1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TipoPago1.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TipoPago1.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TipoPago1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.TipoPago1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFade
        Me.TipoPago1.BotRedondeo = CType(3, Short)
        Me.TipoPago1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Outside
        Me.TipoPago1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoPago1.Función = JRBtnNets.JRBtnNet.FuncConstants.ActionButton
        Me.TipoPago1.Location = New System.Drawing.Point(68, 261)
        Me.TipoPago1.Name = "TipoPago1"
        Me.TipoPago1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TipoPago1.SelectGrupo = CType(0, Byte)
        Me.TipoPago1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.TipoPago1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.TipoPago1.ShapeAlto = CType(60, Short)
        Me.TipoPago1.ShapeAncho = CType(180, Short)
        Me.TipoPago1.ShapeBorde = CType(1, Short)
        Me.TipoPago1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TipoPago1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.TipoPago1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TipoPago1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.TipoPago1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.TipoPago1.Size = New System.Drawing.Size(273, 33)
        Me.TipoPago1.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.TipoPago1.T3DBisel = CType(10, Short)
        Me.TipoPago1.T3DColorBisel = System.Drawing.Color.White
        Me.TipoPago1.T3DProfSombra = CType(5, Short)
        Me.TipoPago1.T3DSombraColor1 = System.Drawing.Color.White
        Me.TipoPago1.T3DSombraColor2 = System.Drawing.Color.Black
        Me.TipoPago1.TabIndex = 96
        Me.TipoPago1.Text = "JrBtnNet2"
        Me.TipoPago1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.TipoPago1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.TipoPago1.Texto = ""
        Me.TipoPago1.TextoColor = System.Drawing.Color.White
        Me.TipoPago1.TextoFadeX = CType(0, Short)
        Me.TipoPago1.TextoFadeY = CType(0, Short)
        Me.TipoPago1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TipoPago1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.TipoPago1.TextoOrwide = CType(0, Short)
        Me.TipoPago1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Presionado
        Me.TipoPago1.Value = False
        '
        'SubTotalVenta
        '
        Me.SubTotalVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubTotalVenta.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Moderno
        Me.SubTotalVenta.BackColor = System.Drawing.SystemColors.Control
        Me.SubTotalVenta.BordeEsquinaMixto = True
        Me.SubTotalVenta.BotonBisel = CType(1, Short)
        Me.SubTotalVenta.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Redondo
        Me.SubTotalVenta.BotonBordeBisel = CType(4, Short)
        Me.SubTotalVenta.BotonBordeMeseta = CType(0, Short)
        Me.SubTotalVenta.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SubTotalVenta.BotonColor2 = System.Drawing.Color.Red
        Me.SubTotalVenta.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SubTotalVenta.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.SubTotalVenta.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeHorizontal
        Me.SubTotalVenta.BotRedondeo = CType(0, Short)
        Me.SubTotalVenta.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoShow
        Me.SubTotalVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTotalVenta.Función = JRBtnNets.JRBtnNet.FuncConstants.Botón
        Me.SubTotalVenta.Location = New System.Drawing.Point(22, 43)
        Me.SubTotalVenta.Name = "SubTotalVenta"
        Me.SubTotalVenta.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SubTotalVenta.SelectGrupo = CType(0, Byte)
        Me.SubTotalVenta.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.SubTotalVenta.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.SubTotalVenta.ShapeAlto = CType(60, Short)
        Me.SubTotalVenta.ShapeAncho = CType(180, Short)
        Me.SubTotalVenta.ShapeBorde = CType(1, Short)
        Me.SubTotalVenta.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SubTotalVenta.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.SubTotalVenta.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SubTotalVenta.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.SubTotalVenta.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.SubTotalVenta.Size = New System.Drawing.Size(804, 44)
        Me.SubTotalVenta.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.SubTotalVenta.T3DBisel = CType(10, Short)
        Me.SubTotalVenta.T3DColorBisel = System.Drawing.Color.White
        Me.SubTotalVenta.T3DProfSombra = CType(5, Short)
        Me.SubTotalVenta.T3DSombraColor1 = System.Drawing.Color.White
        Me.SubTotalVenta.T3DSombraColor2 = System.Drawing.Color.Black
        Me.SubTotalVenta.TabIndex = 91
        Me.SubTotalVenta.Text = "JRBtnNet6"
        Me.SubTotalVenta.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.SubTotalVenta.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.SubTotalVenta.Texto = "Total $ 100000,00"
        Me.SubTotalVenta.TextoColor = System.Drawing.Color.White
        Me.SubTotalVenta.TextoFadeX = CType(0, Short)
        Me.SubTotalVenta.TextoFadeY = CType(0, Short)
        Me.SubTotalVenta.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTotalVenta.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.SubTotalVenta.TextoOrwide = CType(0, Short)
        Me.SubTotalVenta.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.NoShow
        Me.SubTotalVenta.Value = False
        '
        'Pie
        '
        Me.Pie.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.Pie.BackColor = System.Drawing.SystemColors.Control
        Me.Pie.BordeEsquinaMixto = True
        Me.Pie.BotonBisel = CType(1, Short)
        Me.Pie.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Redondo
        Me.Pie.BotonBordeBisel = CType(0, Short)
        Me.Pie.BotonBordeMeseta = CType(0, Short)
        Me.Pie.BotonColor1 = System.Drawing.SystemColors.Control
        Me.Pie.BotonColor2 = System.Drawing.Color.White
        Me.Pie.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pie.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.Pie.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFade
        Me.Pie.BotRedondeo = CType(0, Short)
        Me.Pie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pie.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoShow
        Me.Pie.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pie.Función = JRBtnNets.JRBtnNet.FuncConstants.Botón
        Me.Pie.Location = New System.Drawing.Point(0, 602)
        Me.Pie.Name = "Pie"
        Me.Pie.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pie.SelectGrupo = CType(0, Byte)
        Me.Pie.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.Pie.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.Pie.ShapeAlto = CType(60, Short)
        Me.Pie.ShapeAncho = CType(180, Short)
        Me.Pie.ShapeBorde = CType(1, Short)
        Me.Pie.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pie.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.Pie.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pie.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.Pie.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.Pie.Size = New System.Drawing.Size(844, 41)
        Me.Pie.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.Pie.T3DBisel = CType(10, Short)
        Me.Pie.T3DColorBisel = System.Drawing.Color.White
        Me.Pie.T3DProfSombra = CType(7, Short)
        Me.Pie.T3DSombraColor1 = System.Drawing.Color.Black
        Me.Pie.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Pie.TabIndex = 123
        Me.Pie.Text = "JrBtnNet14"
        Me.Pie.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.Pie.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.Pie.Texto = ""
        Me.Pie.TextoColor = System.Drawing.Color.White
        Me.Pie.TextoFadeX = CType(0, Short)
        Me.Pie.TextoFadeY = CType(0, Short)
        Me.Pie.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pie.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.Pie.TextoOrwide = CType(0, Short)
        Me.Pie.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Presionado
        Me.Pie.Value = False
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
        'RecargoVenta
        '
        Me.RecargoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecargoVenta.Location = New System.Drawing.Point(453, 95)
        Me.RecargoVenta.Name = "RecargoVenta"
        Me.RecargoVenta.ReadOnly = True
        Me.RecargoVenta.Size = New System.Drawing.Size(143, 29)
        Me.RecargoVenta.TabIndex = 127
        '
        'BonificacionVenta
        '
        Me.BonificacionVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BonificacionVenta.Location = New System.Drawing.Point(453, 131)
        Me.BonificacionVenta.Name = "BonificacionVenta"
        Me.BonificacionVenta.ReadOnly = True
        Me.BonificacionVenta.Size = New System.Drawing.Size(143, 29)
        Me.BonificacionVenta.TabIndex = 129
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
        'TotalVenta
        '
        Me.TotalVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalVenta.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Moderno
        Me.TotalVenta.BackColor = System.Drawing.SystemColors.Control
        Me.TotalVenta.BordeEsquinaMixto = True
        Me.TotalVenta.BotonBisel = CType(1, Short)
        Me.TotalVenta.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Redondo
        Me.TotalVenta.BotonBordeBisel = CType(4, Short)
        Me.TotalVenta.BotonBordeMeseta = CType(0, Short)
        Me.TotalVenta.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalVenta.BotonColor2 = System.Drawing.Color.Red
        Me.TotalVenta.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TotalVenta.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.TotalVenta.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeHorizontal
        Me.TotalVenta.BotRedondeo = CType(0, Short)
        Me.TotalVenta.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoShow
        Me.TotalVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalVenta.Función = JRBtnNets.JRBtnNet.FuncConstants.Botón
        Me.TotalVenta.Location = New System.Drawing.Point(22, 171)
        Me.TotalVenta.Name = "TotalVenta"
        Me.TotalVenta.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalVenta.SelectGrupo = CType(0, Byte)
        Me.TotalVenta.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.TotalVenta.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.TotalVenta.ShapeAlto = CType(60, Short)
        Me.TotalVenta.ShapeAncho = CType(180, Short)
        Me.TotalVenta.ShapeBorde = CType(1, Short)
        Me.TotalVenta.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalVenta.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.TotalVenta.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TotalVenta.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.TotalVenta.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.TotalVenta.Size = New System.Drawing.Size(804, 44)
        Me.TotalVenta.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.TotalVenta.T3DBisel = CType(10, Short)
        Me.TotalVenta.T3DColorBisel = System.Drawing.Color.White
        Me.TotalVenta.T3DProfSombra = CType(5, Short)
        Me.TotalVenta.T3DSombraColor1 = System.Drawing.Color.White
        Me.TotalVenta.T3DSombraColor2 = System.Drawing.Color.Black
        Me.TotalVenta.TabIndex = 130
        Me.TotalVenta.Text = "JrBtnNet11"
        Me.TotalVenta.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.TotalVenta.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.TotalVenta.Texto = "Total $ 100000,00"
        Me.TotalVenta.TextoColor = System.Drawing.Color.White
        Me.TotalVenta.TextoFadeX = CType(0, Short)
        Me.TotalVenta.TextoFadeY = CType(0, Short)
        Me.TotalVenta.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalVenta.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.TotalVenta.TextoOrwide = CType(0, Short)
        Me.TotalVenta.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.NoShow
        Me.TotalVenta.Value = False
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Redondo
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFadeVert
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoShow
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.Botón
        Me.JrBtnNet13.Location = New System.Drawing.Point(27, 122)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.JrBtnNet13.Size = New System.Drawing.Size(61, 36)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 131
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.JrBtnNet13.Texto = "(B/D)"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.NoShow
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet15
        '
        Me.JrBtnNet15.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JrBtnNet15.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BordeEsquinaMixto = True
        Me.JrBtnNet15.BotonBisel = CType(1, Short)
        Me.JrBtnNet15.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Redondo
        Me.JrBtnNet15.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet15.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet15.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet15.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet15.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFadeVert
        Me.JrBtnNet15.BotRedondeo = CType(0, Short)
        Me.JrBtnNet15.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoShow
        Me.JrBtnNet15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.Función = JRBtnNets.JRBtnNet.FuncConstants.Botón
        Me.JrBtnNet15.Location = New System.Drawing.Point(280, 89)
        Me.JrBtnNet15.Name = "JrBtnNet15"
        Me.JrBtnNet15.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet15.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.JrBtnNet15.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.JrBtnNet15.ShapeAlto = CType(60, Short)
        Me.JrBtnNet15.ShapeAncho = CType(180, Short)
        Me.JrBtnNet15.ShapeBorde = CType(1, Short)
        Me.JrBtnNet15.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet15.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.JrBtnNet15.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.JrBtnNet15.Size = New System.Drawing.Size(51, 36)
        Me.JrBtnNet15.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.JrBtnNet15.T3DBisel = CType(10, Short)
        Me.JrBtnNet15.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet15.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet15.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet15.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.TabIndex = 132
        Me.JrBtnNet15.Text = "JrBtnNet15"
        Me.JrBtnNet15.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.JrBtnNet15.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.JrBtnNet15.Texto = "(R)"
        Me.JrBtnNet15.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet15.TextoFadeX = CType(0, Short)
        Me.JrBtnNet15.TextoFadeY = CType(0, Short)
        Me.JrBtnNet15.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JrBtnNet15.TextoOrwide = CType(0, Short)
        Me.JrBtnNet15.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.NoShow
        Me.JrBtnNet15.Value = False
        '
        'DevolucionEnvases
        '
        Me.DevolucionEnvases.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DevolucionEnvases.Location = New System.Drawing.Point(623, 131)
        Me.DevolucionEnvases.Name = "DevolucionEnvases"
        Me.DevolucionEnvases.ReadOnly = True
        Me.DevolucionEnvases.Size = New System.Drawing.Size(143, 29)
        Me.DevolucionEnvases.TabIndex = 133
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
        'AgregarNota
        '
        Me.AgregarNota.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Moderno
        Me.AgregarNota.BackColor = System.Drawing.SystemColors.Control
        Me.AgregarNota.BordeEsquinaMixto = True
        Me.AgregarNota.BotonBisel = CType(1, Short)
        Me.AgregarNota.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Moderno
        Me.AgregarNota.BotonBordeBisel = CType(1, Short)
        Me.AgregarNota.BotonBordeMeseta = CType(0, Short)
        Me.AgregarNota.BotonColor1 = System.Drawing.Color.White
        Me.AgregarNota.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AgregarNota.BotonColor3 = System.Drawing.Color.DarkGray
        Me.AgregarNota.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.AgregarNota.BotonGradiente = JRBtnNets.JRBtnNet.Fade.MitadFade
        Me.AgregarNota.BotRedondeo = CType(3, Short)
        Me.AgregarNota.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Inside
        Me.AgregarNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgregarNota.Función = JRBtnNets.JRBtnNet.FuncConstants.PushingButton
        Me.AgregarNota.Location = New System.Drawing.Point(5, 494)
        Me.AgregarNota.Name = "AgregarNota"
        Me.AgregarNota.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AgregarNota.SelectGrupo = CType(0, Byte)
        Me.AgregarNota.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.CenterShapeX
        Me.AgregarNota.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.CenterShapeY
        Me.AgregarNota.ShapeAlto = CType(60, Short)
        Me.AgregarNota.ShapeAncho = CType(180, Short)
        Me.AgregarNota.ShapeBorde = CType(1, Short)
        Me.AgregarNota.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AgregarNota.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.AgregarNota.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.AgregarNota.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hached07
        Me.AgregarNota.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Cuadrado
        Me.AgregarNota.Size = New System.Drawing.Size(117, 40)
        Me.AgregarNota.T3D = JRBtnNets.JRBtnNet.TextConstants.FADE
        Me.AgregarNota.T3DBisel = CType(10, Short)
        Me.AgregarNota.T3DColorBisel = System.Drawing.Color.White
        Me.AgregarNota.T3DProfSombra = CType(7, Short)
        Me.AgregarNota.T3DSombraColor1 = System.Drawing.Color.Black
        Me.AgregarNota.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.AgregarNota.TabIndex = 152
        Me.AgregarNota.Text = "JrBtnNet16"
        Me.AgregarNota.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterTextX
        Me.AgregarNota.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterTextY
        Me.AgregarNota.Texto = "(F4) Nota"
        Me.AgregarNota.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AgregarNota.TextoFadeX = CType(0, Short)
        Me.AgregarNota.TextoFadeY = CType(0, Short)
        Me.AgregarNota.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgregarNota.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.AgregarNota.TextoOrwide = CType(0, Short)
        Me.ToolTip1.SetToolTip(Me.AgregarNota, "De Enter Cuando está Seleccionado, o Clic o F9")
        Me.AgregarNota.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Presionado
        Me.AgregarNota.Value = False
        '
        'AgregarCliente
        '
        Me.AgregarCliente.BackColor = System.Drawing.SystemColors.Control
        Me.AgregarCliente.Cursor = System.Windows.Forms.Cursors.Default
        Me.AgregarCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AgregarCliente.Image = My.Resources.Resources.new_file2
        Me.AgregarCliente.Location = New System.Drawing.Point(788, 392)
        Me.AgregarCliente.Name = "AgregarCliente"
        Me.AgregarCliente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AgregarCliente.Size = New System.Drawing.Size(50, 44)
        Me.AgregarCliente.TabIndex = 135
        Me.AgregarCliente.UseVisualStyleBackColor = False
        '
        'ComboDoc
        '
        Me.ComboDoc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboDoc.FormattingEnabled = True
        Me.ComboDoc.Location = New System.Drawing.Point(348, 228)
        Me.ComboDoc.Name = "ComboDoc"
        Me.ComboDoc.Size = New System.Drawing.Size(236, 21)
        Me.ComboDoc.TabIndex = 147
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(225, 230)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 146
        Me.Label14.Text = "Copias :"
        '
        'NroCopias
        '
        Me.NroCopias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroCopias.Location = New System.Drawing.Point(280, 228)
        Me.NroCopias.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NroCopias.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NroCopias.Name = "NroCopias"
        Me.NroCopias.Size = New System.Drawing.Size(38, 20)
        Me.NroCopias.TabIndex = 145
        Me.NroCopias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NroCopias.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Comprobante
        '
        Me.Comprobante.AutoSize = True
        Me.Comprobante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comprobante.Location = New System.Drawing.Point(28, 230)
        Me.Comprobante.Name = "Comprobante"
        Me.Comprobante.Size = New System.Drawing.Size(173, 17)
        Me.Comprobante.TabIndex = 144
        Me.Comprobante.Text = "Imprimir Comprobante (F1)"
        Me.Comprobante.UseVisualStyleBackColor = True
        '
        'Nota
        '
        Me.Nota.Enabled = False
        Me.Nota.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nota.Location = New System.Drawing.Point(128, 493)
        Me.Nota.MaxLength = 254
        Me.Nota.Name = "Nota"
        Me.Nota.Size = New System.Drawing.Size(663, 43)
        Me.Nota.TabIndex = 149
        Me.Nota.Text = ""
        '
        'BorrarNota
        '
        Me.BorrarNota.BackColor = System.Drawing.SystemColors.Control
        Me.BorrarNota.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BorrarNota.Cursor = System.Windows.Forms.Cursors.Default
        Me.BorrarNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorrarNota.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BorrarNota.Image = My.Resources.Resources.delete24
        Me.BorrarNota.Location = New System.Drawing.Point(796, 493)
        Me.BorrarNota.Name = "BorrarNota"
        Me.BorrarNota.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BorrarNota.Size = New System.Drawing.Size(43, 43)
        Me.BorrarNota.TabIndex = 151
        Me.BorrarNota.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(596, 230)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 154
        Me.Label16.Text = "Fuente :"
        '
        'TamañoFuente
        '
        Me.TamañoFuente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamañoFuente.Location = New System.Drawing.Point(651, 228)
        Me.TamañoFuente.Maximum = New Decimal(New Integer() {13, 0, 0, 0})
        Me.TamañoFuente.Minimum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.TamañoFuente.Name = "TamañoFuente"
        Me.TamañoFuente.Size = New System.Drawing.Size(52, 20)
        Me.TamañoFuente.TabIndex = 153
        Me.TamañoFuente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamañoFuente.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'MediaHoja
        '
        Me.MediaHoja.AutoSize = True
        Me.MediaHoja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MediaHoja.Location = New System.Drawing.Point(717, 230)
        Me.MediaHoja.Name = "MediaHoja"
        Me.MediaHoja.Size = New System.Drawing.Size(114, 17)
        Me.MediaHoja.TabIndex = 155
        Me.MediaHoja.Text = "1/2 Hoja (Auto)"
        Me.MediaHoja.UseVisualStyleBackColor = True
        '
        'PagoVentas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 643)
        Me.Controls.Add(Me.MediaHoja)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TamañoFuente)
        Me.Controls.Add(Me.AgregarNota)
        Me.Controls.Add(Me.BorrarNota)
        Me.Controls.Add(Me.Nota)
        Me.Controls.Add(Me.ComboDoc)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.NroCopias)
        Me.Controls.Add(Me.Comprobante)
        Me.Controls.Add(Me.AgregarCliente)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.DevolucionEnvases)
        Me.Controls.Add(Me.TotalVenta)
        Me.Controls.Add(Me.BonificacionVenta)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.RecargoVenta)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.DeudaTotalCliente)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.VueltoPago)
        Me.Controls.Add(Me.Titulo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.DeudaCliente)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ElejirCliente)
        Me.Controls.Add(Me.DocumentoCliente)
        Me.Controls.Add(Me.NombreCliente)
        Me.Controls.Add(Me.CodigoCliente)
        Me.Controls.Add(Me.JrBtnNet5)
        Me.Controls.Add(Me.TipoPago3)
        Me.Controls.Add(Me.Saldo3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Pago3)
        Me.Controls.Add(Me.TipoPago2)
        Me.Controls.Add(Me.Saldo2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Pago2)
        Me.Controls.Add(Me.PanelComandos)
        Me.Controls.Add(Me.JrBtnNet12)
        Me.Controls.Add(Me.TipoPago1)
        Me.Controls.Add(Me.Saldo1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pago1)
        Me.Controls.Add(Me.SubTotalVenta)
        Me.Controls.Add(Me.Pie)
        Me.Controls.Add(Me.JrBtnNet15)
        Me.KeyPreview = True
        Me.Name = "PagoVentas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pago Venta"
        Me.PanelComandos.ResumeLayout(False)
        CType(Me.NroCopias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TamañoFuente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
