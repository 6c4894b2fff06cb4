<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GraficoCompras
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
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GraficoCompras))
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.montos = New System.Windows.Forms.RadioButton()
        Me.cantidad = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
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
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Cajas = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Vendedores = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Proveedor = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ImprimirInforme = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.totalchk = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.JRBtnNet20 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet18 = New JRBtnNets.JRBtnNet()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Chart1.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.Chart1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.HorizontalCenter
        Me.Chart1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Chart1.BorderlineColor = System.Drawing.Color.Empty
        Me.Chart1.BorderSkin.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Chart1.BorderSkin.PageColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Chart1.BorderSkin.SkinStyle = System.Windows.Forms.DataVisualization.Charting.BorderSkinStyle.FrameTitle1
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Me.Chart1.Location = New System.Drawing.Point(30, 210)
        Me.Chart1.Name = "Chart1"
        Series2.ChartArea = "ChartArea1"
        Series2.Name = "Series1"
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(825, 353)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Gráfico Ventas"
        '
        'montos
        '
        Me.montos.AutoSize = True
        Me.montos.Location = New System.Drawing.Point(15, 47)
        Me.montos.Name = "montos"
        Me.montos.Size = New System.Drawing.Size(215, 20)
        Me.montos.TabIndex = 85
        Me.montos.Text = "Montos totales de Compras"
        Me.montos.UseVisualStyleBackColor = True
        '
        'cantidad
        '
        Me.cantidad.AutoSize = True
        Me.cantidad.Checked = True
        Me.cantidad.Location = New System.Drawing.Point(16, 21)
        Me.cantidad.Name = "cantidad"
        Me.cantidad.Size = New System.Drawing.Size(176, 20)
        Me.cantidad.TabIndex = 86
        Me.cantidad.TabStop = True
        Me.cantidad.Text = "Cantidad de Compras"
        Me.cantidad.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cantidad)
        Me.GroupBox2.Controls.Add(Me.montos)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(321, 42)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(237, 98)
        Me.GroupBox2.TabIndex = 163
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Gráfico"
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
        Me.GroupBox1.Location = New System.Drawing.Point(16, 42)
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
        Me.Mes.CustomFormat = "   MMM y"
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
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Cajas)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(16, 151)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(187, 49)
        Me.GroupBox9.TabIndex = 179
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Filtrar por Nro de Caja"
        '
        'Cajas
        '
        Me.Cajas.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cajas.FormattingEnabled = True
        Me.Cajas.Location = New System.Drawing.Point(50, 20)
        Me.Cajas.Name = "Cajas"
        Me.Cajas.Size = New System.Drawing.Size(86, 24)
        Me.Cajas.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Vendedores)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(209, 152)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(170, 49)
        Me.GroupBox4.TabIndex = 180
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
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Location = New System.Drawing.Point(109, 17)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(29, 25)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "?"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Proveedor)
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(384, 153)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(167, 49)
        Me.GroupBox5.TabIndex = 182
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Filtrar por Proveedor"
        '
        'Proveedor
        '
        Me.Proveedor.Location = New System.Drawing.Point(34, 19)
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.Size = New System.Drawing.Size(79, 22)
        Me.Proveedor.TabIndex = 3
        Me.Proveedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Location = New System.Drawing.Point(124, 17)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(29, 25)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "?"
        Me.Button3.UseVisualStyleBackColor = False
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
        'totalchk
        '
        Me.totalchk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.totalchk.AutoSize = True
        Me.totalchk.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.totalchk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalchk.Location = New System.Drawing.Point(63, 523)
        Me.totalchk.Name = "totalchk"
        Me.totalchk.Size = New System.Drawing.Size(55, 17)
        Me.totalchk.TabIndex = 189
        Me.totalchk.Text = "Total"
        Me.totalchk.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.lupacaja
        Me.Button5.Location = New System.Drawing.Point(559, 155)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(130, 44)
        Me.Button5.TabIndex = 190
        Me.Button5.Text = "Ver Detalle"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = My.Resources.Resources.preview2
        Me.Button8.Location = New System.Drawing.Point(694, 54)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(137, 49)
        Me.Button8.TabIndex = 188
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
        Me.Button6.Location = New System.Drawing.Point(694, 104)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(137, 49)
        Me.Button6.TabIndex = 177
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
        Me.Button1.Location = New System.Drawing.Point(694, 155)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(137, 44)
        Me.Button1.TabIndex = 176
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
        Me.Button4.Location = New System.Drawing.Point(561, 104)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(128, 49)
        Me.Button4.TabIndex = 175
        Me.Button4.Text = "Cancelar Filtros"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Coral
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = My.Resources.Resources.filter24
        Me.Button2.Location = New System.Drawing.Point(561, 54)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(130, 49)
        Me.Button2.TabIndex = 174
        Me.Button2.Text = "Filtrar / Calcular"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'JRBtnNet20
        '
        Me.JRBtnNet20.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Stándar
        Me.JRBtnNet20.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet20.BordeEsquinaMixto = True
        Me.JRBtnNet20.BotonBisel = CType(1, Short)
        Me.JRBtnNet20.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Ninguno
        Me.JRBtnNet20.BotonBordeBisel = CType(0, Short)
        Me.JRBtnNet20.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet20.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet20.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet20.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet20.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet20.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Horizontal_Flotante
        Me.JRBtnNet20.BotRedondeo = CType(0, Short)
        Me.JRBtnNet20.Dock = System.Windows.Forms.DockStyle.Top
        Me.JRBtnNet20.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Off
        Me.JRBtnNet20.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet20.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguna
        Me.JRBtnNet20.Location = New System.Drawing.Point(0, 0)
        Me.JRBtnNet20.Name = "JRBtnNet20"
        Me.JRBtnNet20.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet20.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet20.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JRBtnNet20.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JRBtnNet20.ShapeAlto = CType(60, Short)
        Me.JRBtnNet20.ShapeAncho = CType(180, Short)
        Me.JRBtnNet20.ShapeBorde = CType(1, Short)
        Me.JRBtnNet20.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet20.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Formato
        Me.JRBtnNet20.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet20.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagCruzado_3
        Me.JRBtnNet20.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JRBtnNet20.Size = New System.Drawing.Size(879, 36)
        Me.JRBtnNet20.T3D = JRBtnNets.JRBtnNet.TextConstants.Emboss_Marca_de_Moneda
        Me.JRBtnNet20.T3DBisel = CType(10, Short)
        Me.JRBtnNet20.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet20.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet20.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet20.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet20.TabIndex = 191
        Me.JRBtnNet20.Text = "JRBtnNet1"
        Me.JRBtnNet20.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txCentro
        Me.JRBtnNet20.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JRBtnNet20.Texto = "Gráfico de Compras"
        Me.JRBtnNet20.TextoColor = System.Drawing.Color.White
        Me.JRBtnNet20.TextoFadeX = CType(0, Short)
        Me.JRBtnNet20.TextoFadeY = CType(0, Short)
        Me.JRBtnNet20.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet20.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JRBtnNet20.TextoOrwide = CType(0, Short)
        Me.JRBtnNet20.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Baja_Sube_Texto
        Me.JRBtnNet20.Value = False
        '
        'JrBtnNet18
        '
        Me.JrBtnNet18.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Stándar
        Me.JrBtnNet18.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BordeEsquinaMixto = True
        Me.JrBtnNet18.BotonBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Ninguno
        Me.JrBtnNet18.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet18.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet18.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet18.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet18.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet18.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet18.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Horizontal_Flotante
        Me.JrBtnNet18.BotRedondeo = CType(0, Short)
        Me.JrBtnNet18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet18.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Off
        Me.JrBtnNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguna
        Me.JrBtnNet18.Location = New System.Drawing.Point(0, 560)
        Me.JrBtnNet18.Name = "JrBtnNet18"
        Me.JrBtnNet18.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet18.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet18.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet18.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet18.ShapeAlto = CType(60, Short)
        Me.JrBtnNet18.ShapeAncho = CType(180, Short)
        Me.JrBtnNet18.ShapeBorde = CType(1, Short)
        Me.JrBtnNet18.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Formato
        Me.JrBtnNet18.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagCruzado_3
        Me.JrBtnNet18.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangulo
        Me.JrBtnNet18.Size = New System.Drawing.Size(879, 41)
        Me.JrBtnNet18.T3D = JRBtnNets.JRBtnNet.TextConstants.Emboss_Marca_de_Moneda
        Me.JrBtnNet18.T3DBisel = CType(10, Short)
        Me.JrBtnNet18.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet18.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet18.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet18.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.TabIndex = 192
        Me.JrBtnNet18.Text = "JrBtnNet16"
        Me.JrBtnNet18.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.txCentro
        Me.JrBtnNet18.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet18.Texto = ""
        Me.JrBtnNet18.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet18.TextoFadeX = CType(0, Short)
        Me.JrBtnNet18.TextoFadeY = CType(0, Short)
        Me.JrBtnNet18.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet18.TextoOrwide = CType(0, Short)
        Me.JrBtnNet18.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Baja_Sube_Texto
        Me.JrBtnNet18.Value = False
        '
        'GraficoCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(879, 601)
        Me.Controls.Add(Me.JRBtnNet20)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.totalchk)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.JrBtnNet18)
        Me.Name = "GraficoCompras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gráfico de Compras"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents montos As System.Windows.Forms.RadioButton
    Friend WithEvents cantidad As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Dia As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Mes As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Año As System.Windows.Forms.DateTimePicker
    Friend WithEvents diario As System.Windows.Forms.RadioButton
    Friend WithEvents mensual As System.Windows.Forms.RadioButton
    Friend WithEvents anual As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Vendedores As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Proveedor As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Cajas As System.Windows.Forms.ComboBox
    Friend WithEvents ImprimirInforme As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents totalchk As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents JRBtnNet20 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet18 As JRBtnNets.JRBtnNet
End Class
