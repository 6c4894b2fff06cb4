<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformeGeneral
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.JrBtnNet20 = New JRBtnNets.JRBtnNet
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.DiaT2 = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.DiaT1 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Mes = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Año = New System.Windows.Forms.DateTimePicker
        Me.diario = New System.Windows.Forms.RadioButton
        Me.mensual = New System.Windows.Forms.RadioButton
        Me.anual = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Vendedores = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Cajas = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Clientes = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Ventas = New JRBtnNets.JRBtnNet
        Me.Operaciones = New JRBtnNets.JRBtnNet
        Me.Costos = New JRBtnNets.JRBtnNet
        Me.Ganacias = New JRBtnNets.JRBtnNet
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Seccion = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Producto = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.DataGridGanacias = New System.Windows.Forms.DataGridView
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GananciaNeta = New JRBtnNets.JRBtnNet
        Me.Pagos = New JRBtnNets.JRBtnNet
        Me.ImprimirInforme = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DataGridGanacias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'JrBtnNet20
        '
        Me.JrBtnNet20.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JrBtnNet20.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BordeEsquinaMixto = True
        Me.JrBtnNet20.BotonBisel = CType(1, Short)
        Me.JrBtnNet20.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Flat
        Me.JrBtnNet20.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet20.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet20.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet20.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet20.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.JrBtnNet20.BotRedondeo = CType(0, Short)
        Me.JrBtnNet20.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet20.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.None
        Me.JrBtnNet20.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.Función = JRBtnNets.JRBtnNet.FuncConstants.Button
        Me.JrBtnNet20.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet20.Name = "JrBtnNet20"
        Me.JrBtnNet20.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet20.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet20.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center_Ctl
        Me.JrBtnNet20.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center_Ctl
        Me.JrBtnNet20.ShapeAlto = CType(60, Short)
        Me.JrBtnNet20.ShapeAncho = CType(180, Short)
        Me.JrBtnNet20.ShapeBorde = CType(1, Short)
        Me.JrBtnNet20.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Rectángulo
        Me.JrBtnNet20.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.horizontal_Alt1
        Me.JrBtnNet20.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectángulo
        Me.JrBtnNet20.Size = New System.Drawing.Size(1024, 36)
        Me.JrBtnNet20.T3D = JRBtnNets.JRBtnNet.TextConstants.Some_3D
        Me.JrBtnNet20.T3DBisel = CType(10, Short)
        Me.JrBtnNet20.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet20.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet20.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet20.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.TabIndex = 82
        Me.JrBtnNet20.Text = "JrBtnNet20"
        Me.JrBtnNet20.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center_Ctl
        Me.JrBtnNet20.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center_Ctl
        Me.JrBtnNet20.Texto = "Informe General"
        Me.JrBtnNet20.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet20.TextoFadeX = CType(0, Short)
        Me.JrBtnNet20.TextoFadeY = CType(0, Short)
        Me.JrBtnNet20.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.No_Orientado
        Me.JrBtnNet20.TextoOrwide = CType(0, Short)
        Me.JrBtnNet20.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.None
        Me.JrBtnNet20.Value = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.DiaT2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.DiaT1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Mes)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Año)
        Me.GroupBox2.Controls.Add(Me.diario)
        Me.GroupBox2.Controls.Add(Me.mensual)
        Me.GroupBox2.Controls.Add(Me.anual)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(34, 42)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(402, 154)
        Me.GroupBox2.TabIndex = 257
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Período"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(130, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 20)
        Me.Label5.TabIndex = 172
        Me.Label5.Text = "Al :"
        '
        'DiaT2
        '
        Me.DiaT2.CustomFormat = "dd MMMM yyyy"
        Me.DiaT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiaT2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DiaT2.Location = New System.Drawing.Point(172, 110)
        Me.DiaT2.Name = "DiaT2"
        Me.DiaT2.Size = New System.Drawing.Size(196, 26)
        Me.DiaT2.TabIndex = 171
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(119, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 20)
        Me.Label3.TabIndex = 170
        Me.Label3.Text = "Día :"
        '
        'DiaT1
        '
        Me.DiaT1.CustomFormat = "dd MMMM yyyy"
        Me.DiaT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiaT1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DiaT1.Location = New System.Drawing.Point(172, 81)
        Me.DiaT1.Name = "DiaT1"
        Me.DiaT1.Size = New System.Drawing.Size(196, 26)
        Me.DiaT1.TabIndex = 169
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(114, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 20)
        Me.Label2.TabIndex = 168
        Me.Label2.Text = "Mes :"
        '
        'Mes
        '
        Me.Mes.CustomFormat = "MMMM yyyy"
        Me.Mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mes.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Mes.Location = New System.Drawing.Point(172, 52)
        Me.Mes.Name = "Mes"
        Me.Mes.ShowUpDown = True
        Me.Mes.Size = New System.Drawing.Size(196, 26)
        Me.Mes.TabIndex = 167
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(115, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 20)
        Me.Label4.TabIndex = 166
        Me.Label4.Text = "Año :"
        '
        'Año
        '
        Me.Año.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Año.CustomFormat = "             yyyy"
        Me.Año.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Año.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Año.Location = New System.Drawing.Point(172, 23)
        Me.Año.Name = "Año"
        Me.Año.ShowUpDown = True
        Me.Año.Size = New System.Drawing.Size(196, 26)
        Me.Año.TabIndex = 165
        '
        'diario
        '
        Me.diario.AutoSize = True
        Me.diario.Checked = True
        Me.diario.Location = New System.Drawing.Point(18, 86)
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
        Me.mensual.Location = New System.Drawing.Point(18, 60)
        Me.mensual.Name = "mensual"
        Me.mensual.Size = New System.Drawing.Size(84, 20)
        Me.mensual.TabIndex = 160
        Me.mensual.Text = "Mensual"
        Me.mensual.UseVisualStyleBackColor = True
        '
        'anual
        '
        Me.anual.AutoSize = True
        Me.anual.Location = New System.Drawing.Point(18, 33)
        Me.anual.Name = "anual"
        Me.anual.Size = New System.Drawing.Size(65, 20)
        Me.anual.TabIndex = 159
        Me.anual.Text = "Anual"
        Me.anual.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Vendedores)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(454, 98)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(176, 49)
        Me.GroupBox4.TabIndex = 260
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
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Cajas)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(454, 54)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(176, 44)
        Me.GroupBox9.TabIndex = 259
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
        Me.GroupBox8.Location = New System.Drawing.Point(454, 148)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(176, 48)
        Me.GroupBox8.TabIndex = 258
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
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = My.Resources.Resources.preview2
        Me.Button8.Location = New System.Drawing.Point(472, 564)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(176, 43)
        Me.Button8.TabIndex = 265
        Me.Button8.Text = "Vista Previa"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = My.Resources.Resources.print24
        Me.Button6.Location = New System.Drawing.Point(654, 564)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(176, 43)
        Me.Button6.TabIndex = 264
        Me.Button6.Text = "Imprimir"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.exit2
        Me.Button1.Location = New System.Drawing.Point(836, 564)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(176, 43)
        Me.Button1.TabIndex = 263
        Me.Button1.Text = "Salir"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources.cancelfilter23w
        Me.Button4.Location = New System.Drawing.Point(875, 128)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(137, 53)
        Me.Button4.TabIndex = 262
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
        Me.Button3.Location = New System.Drawing.Point(875, 51)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(137, 73)
        Me.Button3.TabIndex = 261
        Me.Button3.Text = "Filtrar / Calcular"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Ventas
        '
        Me.Ventas.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Metalic
        Me.Ventas.BordeEsquinaMixto = True
        Me.Ventas.BotonBisel = CType(2, Short)
        Me.Ventas.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sunken
        Me.Ventas.BotonBordeBisel = CType(2, Short)
        Me.Ventas.BotonBordeMeseta = CType(1, Short)
        Me.Ventas.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Ventas.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Ventas.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Ventas.BotonColorFondo = System.Drawing.Color.DimGray
        Me.Ventas.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.Ventas.BotRedondeo = CType(0, Short)
        Me.Ventas.DrawFocus = CType(6, JRBtnNets.JRBtnNet.DrawFocusConst)
        Me.Ventas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ventas.Función = JRBtnNets.JRBtnNet.FuncConstants.Button
        Me.Ventas.Location = New System.Drawing.Point(68, 220)
        Me.Ventas.Name = "Ventas"
        Me.Ventas.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ventas.SelectGrupo = CType(0, Byte)
        Me.Ventas.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center_Ctl
        Me.Ventas.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center_Ctl
        Me.Ventas.ShapeAlto = CType(60, Short)
        Me.Ventas.ShapeAncho = CType(180, Short)
        Me.Ventas.ShapeBorde = CType(1, Short)
        Me.Ventas.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Ventas.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Rectángulo
        Me.Ventas.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Ventas.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.horizontal_Alt1
        Me.Ventas.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectángulo
        Me.Ventas.Size = New System.Drawing.Size(176, 99)
        Me.Ventas.T3D = JRBtnNets.JRBtnNet.TextConstants.Drop_out
        Me.Ventas.T3DBisel = CType(10, Short)
        Me.Ventas.T3DColorBisel = System.Drawing.Color.Gray
        Me.Ventas.T3DProfSombra = CType(10, Short)
        Me.Ventas.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.Ventas.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Ventas.TabIndex = 266
        Me.Ventas.Text = "JrBtnNet5"
        Me.Ventas.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center_Ctl
        Me.Ventas.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center_Ctl
        Me.Ventas.Texto = "0"
        Me.Ventas.TextoColor = System.Drawing.Color.Black
        Me.Ventas.TextoFadeX = CType(0, Short)
        Me.Ventas.TextoFadeY = CType(0, Short)
        Me.Ventas.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ventas.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.No_Orientado
        Me.Ventas.TextoOrwide = CType(0, Short)
        Me.Ventas.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Normal
        Me.Ventas.Value = False
        '
        'Operaciones
        '
        Me.Operaciones.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Metalic
        Me.Operaciones.BordeEsquinaMixto = True
        Me.Operaciones.BotonBisel = CType(2, Short)
        Me.Operaciones.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sunken
        Me.Operaciones.BotonBordeBisel = CType(2, Short)
        Me.Operaciones.BotonBordeMeseta = CType(1, Short)
        Me.Operaciones.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Operaciones.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Operaciones.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Operaciones.BotonColorFondo = System.Drawing.Color.DimGray
        Me.Operaciones.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.Operaciones.BotRedondeo = CType(0, Short)
        Me.Operaciones.DrawFocus = CType(6, JRBtnNets.JRBtnNet.DrawFocusConst)
        Me.Operaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Operaciones.Función = JRBtnNets.JRBtnNet.FuncConstants.Button
        Me.Operaciones.Location = New System.Drawing.Point(281, 220)
        Me.Operaciones.Name = "Operaciones"
        Me.Operaciones.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Operaciones.SelectGrupo = CType(0, Byte)
        Me.Operaciones.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center_Ctl
        Me.Operaciones.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center_Ctl
        Me.Operaciones.ShapeAlto = CType(60, Short)
        Me.Operaciones.ShapeAncho = CType(180, Short)
        Me.Operaciones.ShapeBorde = CType(1, Short)
        Me.Operaciones.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Operaciones.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Rectángulo
        Me.Operaciones.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Operaciones.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.horizontal_Alt1
        Me.Operaciones.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectángulo
        Me.Operaciones.Size = New System.Drawing.Size(176, 99)
        Me.Operaciones.T3D = JRBtnNets.JRBtnNet.TextConstants.Drop_out
        Me.Operaciones.T3DBisel = CType(10, Short)
        Me.Operaciones.T3DColorBisel = System.Drawing.Color.Gray
        Me.Operaciones.T3DProfSombra = CType(10, Short)
        Me.Operaciones.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.Operaciones.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Operaciones.TabIndex = 267
        Me.Operaciones.Text = "JrBtnNet1"
        Me.Operaciones.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center_Ctl
        Me.Operaciones.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center_Ctl
        Me.Operaciones.Texto = "0"
        Me.Operaciones.TextoColor = System.Drawing.Color.Black
        Me.Operaciones.TextoFadeX = CType(0, Short)
        Me.Operaciones.TextoFadeY = CType(0, Short)
        Me.Operaciones.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Operaciones.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.No_Orientado
        Me.Operaciones.TextoOrwide = CType(0, Short)
        Me.Operaciones.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Normal
        Me.Operaciones.Value = False
        '
        'Costos
        '
        Me.Costos.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Metalic
        Me.Costos.BordeEsquinaMixto = True
        Me.Costos.BotonBisel = CType(2, Short)
        Me.Costos.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sunken
        Me.Costos.BotonBordeBisel = CType(2, Short)
        Me.Costos.BotonBordeMeseta = CType(1, Short)
        Me.Costos.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Costos.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Costos.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Costos.BotonColorFondo = System.Drawing.Color.DimGray
        Me.Costos.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.Costos.BotRedondeo = CType(0, Short)
        Me.Costos.DrawFocus = CType(6, JRBtnNets.JRBtnNet.DrawFocusConst)
        Me.Costos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Costos.Función = JRBtnNets.JRBtnNet.FuncConstants.Button
        Me.Costos.Location = New System.Drawing.Point(68, 349)
        Me.Costos.Name = "Costos"
        Me.Costos.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Costos.SelectGrupo = CType(0, Byte)
        Me.Costos.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center_Ctl
        Me.Costos.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center_Ctl
        Me.Costos.ShapeAlto = CType(60, Short)
        Me.Costos.ShapeAncho = CType(180, Short)
        Me.Costos.ShapeBorde = CType(1, Short)
        Me.Costos.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Costos.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Rectángulo
        Me.Costos.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Costos.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.horizontal_Alt1
        Me.Costos.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectángulo
        Me.Costos.Size = New System.Drawing.Size(176, 99)
        Me.Costos.T3D = JRBtnNets.JRBtnNet.TextConstants.Drop_out
        Me.Costos.T3DBisel = CType(10, Short)
        Me.Costos.T3DColorBisel = System.Drawing.Color.Gray
        Me.Costos.T3DProfSombra = CType(10, Short)
        Me.Costos.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.Costos.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Costos.TabIndex = 268
        Me.Costos.Text = "JrBtnNet2"
        Me.Costos.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center_Ctl
        Me.Costos.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center_Ctl
        Me.Costos.Texto = "0"
        Me.Costos.TextoColor = System.Drawing.Color.Black
        Me.Costos.TextoFadeX = CType(0, Short)
        Me.Costos.TextoFadeY = CType(0, Short)
        Me.Costos.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Costos.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.No_Orientado
        Me.Costos.TextoOrwide = CType(0, Short)
        Me.Costos.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Normal
        Me.Costos.Value = False
        '
        'Ganacias
        '
        Me.Ganacias.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Metalic
        Me.Ganacias.BordeEsquinaMixto = True
        Me.Ganacias.BotonBisel = CType(2, Short)
        Me.Ganacias.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sunken
        Me.Ganacias.BotonBordeBisel = CType(2, Short)
        Me.Ganacias.BotonBordeMeseta = CType(1, Short)
        Me.Ganacias.BotonColor1 = System.Drawing.Color.Olive
        Me.Ganacias.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ganacias.BotonColor3 = System.Drawing.Color.Olive
        Me.Ganacias.BotonColorFondo = System.Drawing.Color.DimGray
        Me.Ganacias.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.Ganacias.BotRedondeo = CType(0, Short)
        Me.Ganacias.DrawFocus = CType(6, JRBtnNets.JRBtnNet.DrawFocusConst)
        Me.Ganacias.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ganacias.Función = JRBtnNets.JRBtnNet.FuncConstants.Button
        Me.Ganacias.Location = New System.Drawing.Point(281, 349)
        Me.Ganacias.Name = "Ganacias"
        Me.Ganacias.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ganacias.SelectGrupo = CType(0, Byte)
        Me.Ganacias.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center_Ctl
        Me.Ganacias.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center_Ctl
        Me.Ganacias.ShapeAlto = CType(60, Short)
        Me.Ganacias.ShapeAncho = CType(180, Short)
        Me.Ganacias.ShapeBorde = CType(1, Short)
        Me.Ganacias.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Ganacias.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Rectángulo
        Me.Ganacias.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Ganacias.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.horizontal_Alt1
        Me.Ganacias.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectángulo
        Me.Ganacias.Size = New System.Drawing.Size(176, 99)
        Me.Ganacias.T3D = JRBtnNets.JRBtnNet.TextConstants.Drop_out
        Me.Ganacias.T3DBisel = CType(10, Short)
        Me.Ganacias.T3DColorBisel = System.Drawing.Color.Gray
        Me.Ganacias.T3DProfSombra = CType(10, Short)
        Me.Ganacias.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.Ganacias.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Ganacias.TabIndex = 269
        Me.Ganacias.Text = "JrBtnNet3"
        Me.Ganacias.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center_Ctl
        Me.Ganacias.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center_Ctl
        Me.Ganacias.Texto = "0"
        Me.Ganacias.TextoColor = System.Drawing.Color.Black
        Me.Ganacias.TextoFadeX = CType(0, Short)
        Me.Ganacias.TextoFadeY = CType(0, Short)
        Me.Ganacias.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ganacias.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.No_Orientado
        Me.Ganacias.TextoOrwide = CType(0, Short)
        Me.Ganacias.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Normal
        Me.Ganacias.Value = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(91, 196)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 20)
        Me.Label1.TabIndex = 270
        Me.Label1.Text = "Total de Ventas"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(277, 196)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 20)
        Me.Label6.TabIndex = 271
        Me.Label6.Text = "Total de Operaciones"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(91, 325)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 20)
        Me.Label7.TabIndex = 272
        Me.Label7.Text = "Total de Costos"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(274, 325)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(190, 20)
        Me.Label8.TabIndex = 273
        Me.Label8.Text = "Promedio de Ganacias"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Seccion)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(648, 109)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(200, 49)
        Me.GroupBox7.TabIndex = 275
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Filtrar por Sección"
        '
        'Seccion
        '
        Me.Seccion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Seccion.FormattingEnabled = True
        Me.Seccion.Location = New System.Drawing.Point(15, 19)
        Me.Seccion.Name = "Seccion"
        Me.Seccion.Size = New System.Drawing.Size(173, 24)
        Me.Seccion.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Producto)
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(648, 54)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(200, 49)
        Me.GroupBox5.TabIndex = 274
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Filtrar por Producto"
        '
        'Producto
        '
        Me.Producto.Location = New System.Drawing.Point(6, 21)
        Me.Producto.Name = "Producto"
        Me.Producto.Size = New System.Drawing.Size(145, 22)
        Me.Producto.TabIndex = 3
        Me.Producto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(160, 18)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(29, 25)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "?"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'DataGridGanacias
        '
        Me.DataGridGanacias.AllowUserToAddRows = False
        Me.DataGridGanacias.AllowUserToDeleteRows = False
        Me.DataGridGanacias.AllowUserToOrderColumns = True
        Me.DataGridGanacias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridGanacias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridGanacias.Location = New System.Drawing.Point(483, 213)
        Me.DataGridGanacias.Name = "DataGridGanacias"
        Me.DataGridGanacias.ReadOnly = True
        Me.DataGridGanacias.Size = New System.Drawing.Size(529, 332)
        Me.DataGridGanacias.TabIndex = 276
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(308, 457)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 20)
        Me.Label9.TabIndex = 280
        Me.Label9.Text = "Ganacia Neta"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(68, 457)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 20)
        Me.Label10.TabIndex = 279
        Me.Label10.Text = "Pagos a Vendedores"
        '
        'GananciaNeta
        '
        Me.GananciaNeta.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Metalic
        Me.GananciaNeta.BordeEsquinaMixto = True
        Me.GananciaNeta.BotonBisel = CType(2, Short)
        Me.GananciaNeta.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sunken
        Me.GananciaNeta.BotonBordeBisel = CType(2, Short)
        Me.GananciaNeta.BotonBordeMeseta = CType(1, Short)
        Me.GananciaNeta.BotonColor1 = System.Drawing.Color.Red
        Me.GananciaNeta.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GananciaNeta.BotonColor3 = System.Drawing.Color.Red
        Me.GananciaNeta.BotonColorFondo = System.Drawing.Color.DimGray
        Me.GananciaNeta.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.GananciaNeta.BotRedondeo = CType(0, Short)
        Me.GananciaNeta.DrawFocus = CType(6, JRBtnNets.JRBtnNet.DrawFocusConst)
        Me.GananciaNeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GananciaNeta.Función = JRBtnNets.JRBtnNet.FuncConstants.Button
        Me.GananciaNeta.Location = New System.Drawing.Point(281, 481)
        Me.GananciaNeta.Name = "GananciaNeta"
        Me.GananciaNeta.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GananciaNeta.SelectGrupo = CType(0, Byte)
        Me.GananciaNeta.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center_Ctl
        Me.GananciaNeta.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center_Ctl
        Me.GananciaNeta.ShapeAlto = CType(60, Short)
        Me.GananciaNeta.ShapeAncho = CType(180, Short)
        Me.GananciaNeta.ShapeBorde = CType(1, Short)
        Me.GananciaNeta.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GananciaNeta.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Rectángulo
        Me.GananciaNeta.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GananciaNeta.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.horizontal_Alt1
        Me.GananciaNeta.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectángulo
        Me.GananciaNeta.Size = New System.Drawing.Size(176, 99)
        Me.GananciaNeta.T3D = JRBtnNets.JRBtnNet.TextConstants.Drop_out
        Me.GananciaNeta.T3DBisel = CType(10, Short)
        Me.GananciaNeta.T3DColorBisel = System.Drawing.Color.Gray
        Me.GananciaNeta.T3DProfSombra = CType(10, Short)
        Me.GananciaNeta.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.GananciaNeta.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.GananciaNeta.TabIndex = 278
        Me.GananciaNeta.Text = "JrBtnNet3"
        Me.GananciaNeta.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center_Ctl
        Me.GananciaNeta.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center_Ctl
        Me.GananciaNeta.Texto = "0"
        Me.GananciaNeta.TextoColor = System.Drawing.Color.Black
        Me.GananciaNeta.TextoFadeX = CType(0, Short)
        Me.GananciaNeta.TextoFadeY = CType(0, Short)
        Me.GananciaNeta.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GananciaNeta.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.No_Orientado
        Me.GananciaNeta.TextoOrwide = CType(0, Short)
        Me.GananciaNeta.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Normal
        Me.GananciaNeta.Value = False
        '
        'Pagos
        '
        Me.Pagos.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Metalic
        Me.Pagos.BordeEsquinaMixto = True
        Me.Pagos.BotonBisel = CType(2, Short)
        Me.Pagos.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Sunken
        Me.Pagos.BotonBordeBisel = CType(2, Short)
        Me.Pagos.BotonBordeMeseta = CType(1, Short)
        Me.Pagos.BotonColor1 = System.Drawing.Color.Purple
        Me.Pagos.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Pagos.BotonColor3 = System.Drawing.Color.Purple
        Me.Pagos.BotonColorFondo = System.Drawing.Color.DimGray
        Me.Pagos.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.Pagos.BotRedondeo = CType(0, Short)
        Me.Pagos.DrawFocus = CType(6, JRBtnNets.JRBtnNet.DrawFocusConst)
        Me.Pagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pagos.Función = JRBtnNets.JRBtnNet.FuncConstants.Button
        Me.Pagos.Location = New System.Drawing.Point(68, 481)
        Me.Pagos.Name = "Pagos"
        Me.Pagos.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pagos.SelectGrupo = CType(0, Byte)
        Me.Pagos.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center_Ctl
        Me.Pagos.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center_Ctl
        Me.Pagos.ShapeAlto = CType(60, Short)
        Me.Pagos.ShapeAncho = CType(180, Short)
        Me.Pagos.ShapeBorde = CType(1, Short)
        Me.Pagos.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pagos.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Rectángulo
        Me.Pagos.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Pagos.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.horizontal_Alt1
        Me.Pagos.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectángulo
        Me.Pagos.Size = New System.Drawing.Size(176, 99)
        Me.Pagos.T3D = JRBtnNets.JRBtnNet.TextConstants.Drop_out
        Me.Pagos.T3DBisel = CType(10, Short)
        Me.Pagos.T3DColorBisel = System.Drawing.Color.Gray
        Me.Pagos.T3DProfSombra = CType(10, Short)
        Me.Pagos.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.Pagos.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.Pagos.TabIndex = 277
        Me.Pagos.Text = "JrBtnNet2"
        Me.Pagos.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center_Ctl
        Me.Pagos.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center_Ctl
        Me.Pagos.Texto = "0"
        Me.Pagos.TextoColor = System.Drawing.Color.Black
        Me.Pagos.TextoFadeX = CType(0, Short)
        Me.Pagos.TextoFadeY = CType(0, Short)
        Me.Pagos.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pagos.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.No_Orientado
        Me.Pagos.TextoOrwide = CType(0, Short)
        Me.Pagos.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Normal
        Me.Pagos.Value = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'InformeGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 619)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GananciaNeta)
        Me.Controls.Add(Me.Pagos)
        Me.Controls.Add(Me.DataGridGanacias)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ganacias)
        Me.Controls.Add(Me.Costos)
        Me.Controls.Add(Me.Operaciones)
        Me.Controls.Add(Me.Ventas)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.JrBtnNet20)
        Me.Name = "InformeGeneral"
        Me.Text = "Informe General"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.DataGridGanacias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents JrBtnNet20 As JRBtnNets.JRBtnNet
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DiaT2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DiaT1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Mes As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Año As System.Windows.Forms.DateTimePicker
    Friend WithEvents diario As System.Windows.Forms.RadioButton
    Friend WithEvents mensual As System.Windows.Forms.RadioButton
    Friend WithEvents anual As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Vendedores As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Cajas As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Clientes As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Ventas As JRBtnNets.JRBtnNet
    Friend WithEvents Operaciones As JRBtnNets.JRBtnNet
    Friend WithEvents Costos As JRBtnNets.JRBtnNet
    Friend WithEvents Ganacias As JRBtnNets.JRBtnNet
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Seccion As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Producto As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents DataGridGanacias As System.Windows.Forms.DataGridView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GananciaNeta As JRBtnNets.JRBtnNet
    Friend WithEvents Pagos As JRBtnNets.JRBtnNet
    Friend WithEvents ImprimirInforme As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
