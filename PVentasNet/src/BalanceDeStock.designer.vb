<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BalanceDeStock
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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
        Me.JrBtnNet17 = New JRBtnNets.JRBtnNet()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.SumaResta = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Valor = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.JrBtnNet15 = New JRBtnNets.JRBtnNet()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ImprimirArticulos = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.JRBtnNet1 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.JrBtnNet2 = New JRBtnNets.JRBtnNet()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Seccion = New System.Windows.Forms.ComboBox()
        Me.StockMinCheck = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Operador = New System.Windows.Forms.ComboBox()
        Me.ValorStock = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Descripcion = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Envase = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Marca = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Rubro = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Proveedor = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Clientes = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Cajas = New System.Windows.Forms.ComboBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Vendedores = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.TipoPago = New System.Windows.Forms.ComboBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Operador2 = New System.Windows.Forms.ComboBox()
        Me.ValorStock2 = New System.Windows.Forms.TextBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.ComboDoc = New System.Windows.Forms.ComboBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Articulos = New System.Windows.Forms.RadioButton()
        Me.CompraVenta = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Hora2 = New System.Windows.Forms.DateTimePicker()
        Me.Hora1 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Fecha2 = New System.Windows.Forms.DateTimePicker()
        Me.Fecha1 = New System.Windows.Forms.DateTimePicker()
        Me.ExportarAExcel = New System.Windows.Forms.Button()
        Me.OmitirCotizacion = New System.Windows.Forms.CheckBox()
        Me.stockmin = New System.Windows.Forms.CheckBox()
        Me.stock = New System.Windows.Forms.CheckBox()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'JrBtnNet17
        '
        Me.JrBtnNet17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet17.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JrBtnNet17.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet17.BordeEsquinaMixto = True
        Me.JrBtnNet17.BotonBisel = CType(1, Short)
        Me.JrBtnNet17.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.NoBorder
        Me.JrBtnNet17.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet17.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet17.BotonColor1 = System.Drawing.Color.White
        Me.JrBtnNet17.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JrBtnNet17.BotonColor3 = System.Drawing.Color.Silver
        Me.JrBtnNet17.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet17.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradVertSimétrico
        Me.JrBtnNet17.BotRedondeo = CType(0, Short)
        Me.JrBtnNet17.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoDrawFocus
        Me.JrBtnNet17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JrBtnNet17.Location = New System.Drawing.Point(587, 38)
        Me.JrBtnNet17.Name = "JrBtnNet17"
        Me.JrBtnNet17.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet17.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet17.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.JrBtnNet17.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.JrBtnNet17.ShapeAlto = CType(60, Short)
        Me.JrBtnNet17.ShapeAncho = CType(180, Short)
        Me.JrBtnNet17.ShapeBorde = CType(1, Short)
        Me.JrBtnNet17.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.JrBtnNet17.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.JrBtnNet17.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.JrBtnNet17.Size = New System.Drawing.Size(323, 43)
        Me.JrBtnNet17.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DBold
        Me.JrBtnNet17.T3DBisel = CType(20, Short)
        Me.JrBtnNet17.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet17.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet17.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet17.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.TabIndex = 125
        Me.JrBtnNet17.Text = "JrBtnNet13"
        Me.JrBtnNet17.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXL
        Me.JrBtnNet17.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.JrBtnNet17.Texto = "Registro: 0 de 0"
        Me.JrBtnNet17.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet17.TextoFadeX = CType(0, Short)
        Me.JrBtnNet17.TextoFadeY = CType(0, Short)
        Me.JrBtnNet17.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JrBtnNet17.TextoOrwide = CType(0, Short)
        Me.JrBtnNet17.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonDown
        Me.JrBtnNet17.Value = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(205, 67)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(174, 17)
        Me.CheckBox2.TabIndex = 129
        Me.CheckBox2.Text = "Búsqueda Por Código (F2)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(53, 67)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(148, 17)
        Me.CheckBox1.TabIndex = 128
        Me.CheckBox1.Text = "Búsqueda Global (F1)"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(114, 37)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(299, 20)
        Me.Text1.TabIndex = 126
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(22, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(85, 16)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Búsqueda:"
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.AllowUserToDeleteRows = False
        Me.DataGrid1.AllowUserToOrderColumns = True
        Me.DataGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.DataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid1.Location = New System.Drawing.Point(7, 90)
        Me.DataGrid1.MultiSelect = False
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid1.Size = New System.Drawing.Size(970, 318)
        Me.DataGrid1.TabIndex = 138
        '
        'SumaResta
        '
        Me.SumaResta.Location = New System.Drawing.Point(234, 40)
        Me.SumaResta.Name = "SumaResta"
        Me.SumaResta.Size = New System.Drawing.Size(79, 22)
        Me.SumaResta.TabIndex = 140
        Me.SumaResta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.aceptar2
        Me.Button2.Location = New System.Drawing.Point(826, 411)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 72)
        Me.Button2.TabIndex = 144
        Me.Button2.Text = "Aplicar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.floppy
        Me.Button3.Location = New System.Drawing.Point(903, 411)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 72)
        Me.Button3.TabIndex = 145
        Me.Button3.Text = "Guardar Cambios"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Valor)
        Me.GroupBox6.Controls.Add(Me.SumaResta)
        Me.GroupBox6.Controls.Add(Me.RadioButton2)
        Me.GroupBox6.Controls.Add(Me.RadioButton1)
        Me.GroupBox6.Controls.Add(Me.stockmin)
        Me.GroupBox6.Controls.Add(Me.stock)
        Me.GroupBox6.Controls.Add(Me.RadioButton3)
        Me.GroupBox6.Controls.Add(Me.GroupBox15)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(464, 470)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(355, 167)
        Me.GroupBox6.TabIndex = 146
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Actualizar Stock"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(5, 40)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(212, 20)
        Me.RadioButton1.TabIndex = 144
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Sumar o Restar Valor Fijo :"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(5, 69)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(216, 20)
        Me.RadioButton2.TabIndex = 149
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Reemplazar por Valor Fijo :"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Valor
        '
        Me.Valor.Location = New System.Drawing.Point(234, 67)
        Me.Valor.Name = "Valor"
        Me.Valor.Size = New System.Drawing.Size(79, 22)
        Me.Valor.TabIndex = 146
        Me.Valor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.exit2
        Me.Button5.Location = New System.Drawing.Point(824, 578)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(153, 58)
        Me.Button5.TabIndex = 147
        Me.Button5.Text = "Salir"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'JrBtnNet15
        '
        Me.JrBtnNet15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet15.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.WebStyle
        Me.JrBtnNet15.BordeEsquinaMixto = True
        Me.JrBtnNet15.BotonBisel = CType(3, Short)
        Me.JrBtnNet15.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BordeDoble
        Me.JrBtnNet15.BotonBordeBisel = CType(3, Short)
        Me.JrBtnNet15.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet15.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet15.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet15.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradVertical
        Me.JrBtnNet15.BotRedondeo = CType(10, Short)
        Me.JrBtnNet15.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawFocusNormal
        Me.JrBtnNet15.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.Función = JRBtnNets.JRBtnNet.FuncConstants.LevantaVentana
        Me.JrBtnNet15.Location = New System.Drawing.Point(928, 37)
        Me.JrBtnNet15.Name = "JrBtnNet15"
        Me.JrBtnNet15.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet15.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.JrBtnNet15.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.JrBtnNet15.ShapeAlto = CType(60, Short)
        Me.JrBtnNet15.ShapeAncho = CType(180, Short)
        Me.JrBtnNet15.ShapeBorde = CType(1, Short)
        Me.JrBtnNet15.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.JrBtnNet15.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.JrBtnNet15.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.JrBtnNet15.Size = New System.Drawing.Size(48, 46)
        Me.JrBtnNet15.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DResaltado
        Me.JrBtnNet15.T3DBisel = CType(10, Short)
        Me.JrBtnNet15.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet15.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet15.T3DSombraColor1 = System.Drawing.Color.Red
        Me.JrBtnNet15.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.TabIndex = 150
        Me.JrBtnNet15.Text = "JrBtnNet15"
        Me.JrBtnNet15.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXC
        Me.JrBtnNet15.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.JrBtnNet15.Texto = "?"
        Me.JrBtnNet15.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.TextoFadeX = CType(-1, Short)
        Me.JrBtnNet15.TextoFadeY = CType(-4, Short)
        Me.JrBtnNet15.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Orientado270
        Me.JrBtnNet15.TextoOrwide = CType(0, Short)
        Me.JrBtnNet15.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonUp
        Me.JrBtnNet15.Value = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = My.Resources.Resources.print24
        Me.Button6.Location = New System.Drawing.Point(825, 533)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(152, 42)
        Me.Button6.TabIndex = 152
        Me.Button6.Text = "Imprimir"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.ShowHelp = True
        Me.PrintDialog1.UseEXDialog = True
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button8.BackColor = System.Drawing.SystemColors.Control
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = My.Resources.Resources.preview2
        Me.Button8.Location = New System.Drawing.Point(825, 486)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(153, 45)
        Me.Button8.TabIndex = 183
        Me.Button8.Text = "Vista Previa"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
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
        'JRBtnNet1
        '
        Me.JRBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JRBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.BordeEsquinaMixto = True
        Me.JRBtnNet1.BotonBisel = CType(1, Short)
        Me.JRBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.NoBorder
        Me.JRBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JRBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JRBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JRBtnNet1.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JRBtnNet1.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JRBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradHorizontal
        Me.JRBtnNet1.BotRedondeo = CType(0, Short)
        Me.JRBtnNet1.Dock = System.Windows.Forms.DockStyle.Top
        Me.JRBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawFocusNormal
        Me.JRBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JRBtnNet1.Location = New System.Drawing.Point(0, 0)
        Me.JRBtnNet1.Name = "JRBtnNet1"
        Me.JRBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JRBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JRBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.JRBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.JRBtnNet1.ShapeAlto = CType(60, Short)
        Me.JRBtnNet1.ShapeAncho = CType(180, Short)
        Me.JRBtnNet1.ShapeBorde = CType(1, Short)
        Me.JRBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.JRBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JRBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.JRBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.JRBtnNet1.Size = New System.Drawing.Size(984, 36)
        Me.JRBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DResaltado
        Me.JRBtnNet1.T3DBisel = CType(10, Short)
        Me.JRBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JRBtnNet1.T3DProfSombra = CType(7, Short)
        Me.JRBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JRBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JRBtnNet1.TabIndex = 186
        Me.JRBtnNet1.Text = "JRBtnNet1"
        Me.JRBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXC
        Me.JRBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.JRBtnNet1.Texto = "Balance de Stock"
        Me.JRBtnNet1.TextoColor = System.Drawing.Color.White
        Me.JRBtnNet1.TextoFadeX = CType(0, Short)
        Me.JRBtnNet1.TextoFadeY = CType(0, Short)
        Me.JRBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JRBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JRBtnNet1.TextoOrwide = CType(0, Short)
        Me.JRBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonDown
        Me.JRBtnNet1.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.NoBorder
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradHorizontal
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawFocusNormal
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 640)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.JrBtnNet14.Size = New System.Drawing.Size(984, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DResaltado
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 187
        Me.JrBtnNet14.Text = "JrBtnNet16"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXC
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonDown
        Me.JrBtnNet14.Value = False
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(6, 411)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(452, 227)
        Me.TabControl1.TabIndex = 196
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.StockMinCheck)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(444, 201)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Articulos"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.Articulos)
        Me.TabPage2.Controls.Add(Me.CompraVenta)
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(444, 201)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Fechas"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(464, 640)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox8.TabIndex = 210
        Me.CheckBox8.Text = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        Me.CheckBox8.Visible = False
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.ComboBox11)
        Me.GroupBox23.Controls.Add(Me.TextBox8)
        Me.GroupBox23.Location = New System.Drawing.Point(464, 640)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(208, 44)
        Me.GroupBox23.TabIndex = 211
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "GroupBox23"
        Me.GroupBox23.Visible = False
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(99, 18)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(46, 21)
        Me.ComboBox11.TabIndex = 0
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(151, 18)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(51, 20)
        Me.TextBox8.TabIndex = 1
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox6)
        Me.GroupBox22.Controls.Add(Me.CheckBox7)
        Me.GroupBox22.Controls.Add(Me.RadioButton5)
        Me.GroupBox22.Controls.Add(Me.TextBox6)
        Me.GroupBox22.Controls.Add(Me.RadioButton6)
        Me.GroupBox22.Controls.Add(Me.TextBox7)
        Me.GroupBox22.Location = New System.Drawing.Point(464, 640)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(355, 95)
        Me.GroupBox22.TabIndex = 212
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "GroupBox22"
        Me.GroupBox22.Visible = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(22, 19)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(98, 19)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox7.TabIndex = 0
        Me.CheckBox7.Text = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(5, 40)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.Text = "RadioButton5"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(234, 67)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(79, 20)
        Me.TextBox6.TabIndex = 2
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(5, 69)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.Text = "RadioButton6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(234, 40)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(79, 20)
        Me.TextBox7.TabIndex = 2
        '
        'JrBtnNet2
        '
        Me.JrBtnNet2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet2.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Flat
        Me.JrBtnNet2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet2.BordeEsquinaMixto = True
        Me.JrBtnNet2.BotonBisel = CType(1, Short)
        Me.JrBtnNet2.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.NoBorder
        Me.JrBtnNet2.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet2.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet2.BotonColor1 = System.Drawing.Color.White
        Me.JrBtnNet2.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JrBtnNet2.BotonColor3 = System.Drawing.Color.Silver
        Me.JrBtnNet2.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.JrBtnNet2.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradVertSimétrico
        Me.JrBtnNet2.BotRedondeo = CType(0, Short)
        Me.JrBtnNet2.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NoDrawFocus
        Me.JrBtnNet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JrBtnNet2.Location = New System.Drawing.Point(464, 640)
        Me.JrBtnNet2.Name = "JrBtnNet2"
        Me.JrBtnNet2.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet2.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet2.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeX1
        Me.JrBtnNet2.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.ShapeY1
        Me.JrBtnNet2.ShapeAlto = CType(60, Short)
        Me.JrBtnNet2.ShapeAncho = CType(180, Short)
        Me.JrBtnNet2.ShapeBorde = CType(1, Short)
        Me.JrBtnNet2.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.BordeSimple
        Me.JrBtnNet2.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet2.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Cross
        Me.JrBtnNet2.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.ShapeSimple
        Me.JrBtnNet2.Size = New System.Drawing.Size(323, 43)
        Me.JrBtnNet2.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DBold
        Me.JrBtnNet2.T3DBisel = CType(20, Short)
        Me.JrBtnNet2.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet2.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet2.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet2.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet2.TabIndex = 125
        Me.JrBtnNet2.Text = "JrBtnNet2"
        Me.JrBtnNet2.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextXL
        Me.JrBtnNet2.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextYC
        Me.JrBtnNet2.Texto = ""
        Me.JrBtnNet2.TextoColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.JrBtnNet2.TextoFadeX = CType(0, Short)
        Me.JrBtnNet2.TextoFadeY = CType(0, Short)
        Me.JrBtnNet2.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet2.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.NoOrientado
        Me.JrBtnNet2.TextoOrwide = CType(0, Short)
        Me.JrBtnNet2.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.ButtonDown
        Me.JrBtnNet2.Value = False
        Me.JrBtnNet2.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.Seccion)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(10, 7)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(213, 49)
        Me.GroupBox10.TabIndex = 199
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Filtrar por Sección"
        '
        'Seccion
        '
        Me.Seccion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Seccion.FormattingEnabled = True
        Me.Seccion.Location = New System.Drawing.Point(15, 19)
        Me.Seccion.Name = "Seccion"
        Me.Seccion.Size = New System.Drawing.Size(191, 24)
        Me.Seccion.TabIndex = 1
        '
        'StockMinCheck
        '
        Me.StockMinCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StockMinCheck.AutoSize = True
        Me.StockMinCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockMinCheck.Location = New System.Drawing.Point(230, 113)
        Me.StockMinCheck.Name = "StockMinCheck"
        Me.StockMinCheck.Size = New System.Drawing.Size(190, 20)
        Me.StockMinCheck.TabIndex = 197
        Me.StockMinCheck.Text = "Filtrar por Stock Mínimo"
        Me.StockMinCheck.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.Operador)
        Me.GroupBox7.Controls.Add(Me.ValorStock)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(226, 59)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(208, 44)
        Me.GroupBox7.TabIndex = 195
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Filtrar por Stock"
        '
        'Operador
        '
        Me.Operador.FormattingEnabled = True
        Me.Operador.Items.AddRange(New Object() {"<", "<=", "=", ">", ">=", "<>"})
        Me.Operador.Location = New System.Drawing.Point(99, 18)
        Me.Operador.Name = "Operador"
        Me.Operador.Size = New System.Drawing.Size(46, 24)
        Me.Operador.TabIndex = 4
        '
        'ValorStock
        '
        Me.ValorStock.Location = New System.Drawing.Point(151, 18)
        Me.ValorStock.Name = "ValorStock"
        Me.ValorStock.Size = New System.Drawing.Size(51, 22)
        Me.ValorStock.TabIndex = 3
        Me.ValorStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Descripcion)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(10, 100)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox4.TabIndex = 193
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filtrar por Descripción"
        '
        'Descripcion
        '
        Me.Descripcion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Descripcion.FormattingEnabled = True
        Me.Descripcion.Location = New System.Drawing.Point(15, 15)
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Size = New System.Drawing.Size(191, 24)
        Me.Descripcion.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Envase)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 146)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox3.TabIndex = 187
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filtrar por Envase"
        '
        'Envase
        '
        Me.Envase.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Envase.FormattingEnabled = True
        Me.Envase.Location = New System.Drawing.Point(15, 19)
        Me.Envase.Name = "Envase"
        Me.Envase.Size = New System.Drawing.Size(191, 24)
        Me.Envase.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Marca)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(10, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox1.TabIndex = 183
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtrar por Marca"
        '
        'Marca
        '
        Me.Marca.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Marca.FormattingEnabled = True
        Me.Marca.Location = New System.Drawing.Point(15, 19)
        Me.Marca.Name = "Marca"
        Me.Marca.Size = New System.Drawing.Size(191, 24)
        Me.Marca.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Rubro)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(224, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox2.TabIndex = 181
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtrar por Rubro"
        '
        'Rubro
        '
        Me.Rubro.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Rubro.FormattingEnabled = True
        Me.Rubro.Location = New System.Drawing.Point(15, 19)
        Me.Rubro.Name = "Rubro"
        Me.Rubro.Size = New System.Drawing.Size(191, 24)
        Me.Rubro.TabIndex = 1
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources.cancelfilter23w
        Me.Button4.Location = New System.Drawing.Point(666, 411)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(123, 55)
        Me.Button4.TabIndex = 137
        Me.Button4.Text = "Cancelar Filtros"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.Coral
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = My.Resources.Resources.filter24
        Me.Button1.Location = New System.Drawing.Point(589, 411)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 55)
        Me.Button1.TabIndex = 136
        Me.Button1.Text = "Filtrar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox14)
        Me.TabPage3.Controls.Add(Me.GroupBox11)
        Me.TabPage3.Controls.Add(Me.GroupBox12)
        Me.TabPage3.Controls.Add(Me.OmitirCotizacion)
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(444, 201)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Otros"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.Proveedor)
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(23, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(176, 49)
        Me.GroupBox5.TabIndex = 186
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Filtrar por Proveedor"
        '
        'Proveedor
        '
        Me.Proveedor.Location = New System.Drawing.Point(14, 20)
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.Size = New System.Drawing.Size(79, 22)
        Me.Proveedor.TabIndex = 3
        Me.Proveedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(99, 18)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(29, 25)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "?"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.Clientes)
        Me.GroupBox9.Controls.Add(Me.Button9)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(23, 58)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(176, 49)
        Me.GroupBox9.TabIndex = 187
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Filtrar por Cliente"
        '
        'Clientes
        '
        Me.Clientes.Location = New System.Drawing.Point(13, 18)
        Me.Clientes.Name = "Clientes"
        Me.Clientes.Size = New System.Drawing.Size(79, 22)
        Me.Clientes.TabIndex = 3
        Me.Clientes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(99, 17)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(29, 25)
        Me.Button9.TabIndex = 2
        Me.Button9.Text = "?"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.Cajas)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(23, 112)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(125, 55)
        Me.GroupBox11.TabIndex = 188
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Filtrar por Caja"
        '
        'Cajas
        '
        Me.Cajas.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Cajas.FormattingEnabled = True
        Me.Cajas.Location = New System.Drawing.Point(13, 21)
        Me.Cajas.Name = "Cajas"
        Me.Cajas.Size = New System.Drawing.Size(80, 24)
        Me.Cajas.TabIndex = 7
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Vendedores)
        Me.GroupBox13.Controls.Add(Me.Button10)
        Me.GroupBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox13.Location = New System.Drawing.Point(241, 5)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(171, 49)
        Me.GroupBox13.TabIndex = 189
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Filtrar por Vendedor"
        '
        'Vendedores
        '
        Me.Vendedores.Location = New System.Drawing.Point(34, 19)
        Me.Vendedores.Name = "Vendedores"
        Me.Vendedores.Size = New System.Drawing.Size(65, 22)
        Me.Vendedores.TabIndex = 3
        Me.Vendedores.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.Control
        Me.Button10.Location = New System.Drawing.Point(109, 17)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(29, 25)
        Me.Button10.TabIndex = 2
        Me.Button10.Text = "?"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.TipoPago)
        Me.GroupBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(214, 58)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(198, 49)
        Me.GroupBox14.TabIndex = 190
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Filtrar por tipo de Pagos"
        '
        'TipoPago
        '
        Me.TipoPago.FormattingEnabled = True
        Me.TipoPago.Location = New System.Drawing.Point(27, 19)
        Me.TipoPago.Name = "TipoPago"
        Me.TipoPago.Size = New System.Drawing.Size(150, 24)
        Me.TipoPago.TabIndex = 1
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Operador2)
        Me.GroupBox15.Controls.Add(Me.ValorStock2)
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(22, 118)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(208, 44)
        Me.GroupBox15.TabIndex = 146
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Diferencia"
        '
        'Operador2
        '
        Me.Operador2.FormattingEnabled = True
        Me.Operador2.Items.AddRange(New Object() {"<", "<=", "=", ">", ">=", "<>"})
        Me.Operador2.Location = New System.Drawing.Point(99, 18)
        Me.Operador2.Name = "Operador2"
        Me.Operador2.Size = New System.Drawing.Size(46, 24)
        Me.Operador2.TabIndex = 4
        '
        'ValorStock2
        '
        Me.ValorStock2.Location = New System.Drawing.Point(151, 18)
        Me.ValorStock2.Name = "ValorStock2"
        Me.ValorStock2.Size = New System.Drawing.Size(51, 22)
        Me.ValorStock2.TabIndex = 3
        Me.ValorStock2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(5, 96)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(290, 20)
        Me.RadioButton3.TabIndex = 145
        Me.RadioButton3.Text = "Reemplazar Stock por la Diferencia si:"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'ComboDoc
        '
        Me.ComboDoc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboDoc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboDoc.FormattingEnabled = True
        Me.ComboDoc.Location = New System.Drawing.Point(6, 20)
        Me.ComboDoc.Name = "ComboDoc"
        Me.ComboDoc.Size = New System.Drawing.Size(216, 24)
        Me.ComboDoc.TabIndex = 2
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.ComboDoc)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(169, 112)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(243, 49)
        Me.GroupBox12.TabIndex = 192
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Filtrar por tipo de Factura"
        '
        'Articulos
        '
        Me.Articulos.AutoSize = True
        Me.Articulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Articulos.Location = New System.Drawing.Point(90, 118)
        Me.Articulos.Name = "Articulos"
        Me.Articulos.Size = New System.Drawing.Size(160, 20)
        Me.Articulos.TabIndex = 172
        Me.Articulos.Text = "Todos los Artículos"
        Me.Articulos.UseVisualStyleBackColor = True
        '
        'CompraVenta
        '
        Me.CompraVenta.AutoSize = True
        Me.CompraVenta.Checked = True
        Me.CompraVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompraVenta.Location = New System.Drawing.Point(90, 144)
        Me.CompraVenta.Name = "CompraVenta"
        Me.CompraVenta.Size = New System.Drawing.Size(290, 20)
        Me.CompraVenta.TabIndex = 173
        Me.CompraVenta.TabStop = True
        Me.CompraVenta.Text = "Sólo Artículos con Compras o Ventas"
        Me.CompraVenta.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.Hora2)
        Me.GroupBox8.Controls.Add(Me.Hora1)
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.Fecha2)
        Me.GroupBox8.Controls.Add(Me.Fecha1)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(86, 10)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(272, 97)
        Me.GroupBox8.TabIndex = 171
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Filtrar por Fecha y Hora"
        '
        'Hora2
        '
        Me.Hora2.CustomFormat = "HH:mm:ss"
        Me.Hora2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hora2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Hora2.Location = New System.Drawing.Point(167, 64)
        Me.Hora2.Name = "Hora2"
        Me.Hora2.ShowUpDown = True
        Me.Hora2.Size = New System.Drawing.Size(98, 22)
        Me.Hora2.TabIndex = 124
        '
        'Hora1
        '
        Me.Hora1.CustomFormat = "HH:mm:ss"
        Me.Hora1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hora1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Hora1.Location = New System.Drawing.Point(63, 64)
        Me.Hora1.Name = "Hora1"
        Me.Hora1.ShowUpDown = True
        Me.Hora1.Size = New System.Drawing.Size(98, 22)
        Me.Hora1.TabIndex = 123
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 16)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Hora:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 16)
        Me.Label5.TabIndex = 121
        Me.Label5.Text = "Fecha:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(185, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 16)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Hasta:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(87, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 16)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "Desde:"
        '
        'Fecha2
        '
        Me.Fecha2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha2.Location = New System.Drawing.Point(167, 37)
        Me.Fecha2.Name = "Fecha2"
        Me.Fecha2.Size = New System.Drawing.Size(98, 22)
        Me.Fecha2.TabIndex = 116
        '
        'Fecha1
        '
        Me.Fecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fecha1.Location = New System.Drawing.Point(63, 37)
        Me.Fecha1.Name = "Fecha1"
        Me.Fecha1.Size = New System.Drawing.Size(98, 22)
        Me.Fecha1.TabIndex = 115
        '
        'ExportarAExcel
        '
        Me.ExportarAExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExportarAExcel.BackColor = System.Drawing.SystemColors.Control
        Me.ExportarAExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportarAExcel.Image = My.Resources.Resources.excel
        Me.ExportarAExcel.Location = New System.Drawing.Point(464, 411)
        Me.ExportarAExcel.Name = "ExportarAExcel"
        Me.ExportarAExcel.Size = New System.Drawing.Size(121, 55)
        Me.ExportarAExcel.TabIndex = 204
        Me.ExportarAExcel.Text = "Exportar a Excel"
        Me.ExportarAExcel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExportarAExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExportarAExcel.UseVisualStyleBackColor = False
        '
        'OmitirCotizacion
        '
        Me.OmitirCotizacion.AutoSize = True
        Me.OmitirCotizacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OmitirCotizacion.Location = New System.Drawing.Point(23, 172)
        Me.OmitirCotizacion.Name = "OmitirCotizacion"
        Me.OmitirCotizacion.Size = New System.Drawing.Size(170, 20)
        Me.OmitirCotizacion.TabIndex = 193
        Me.OmitirCotizacion.Text = "Omitir Cotizaciones"
        Me.OmitirCotizacion.UseVisualStyleBackColor = True
        '
        'stockmin
        '
        Me.stockmin.AutoSize = True
        Me.stockmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockmin.Location = New System.Drawing.Point(98, 19)
        Me.stockmin.Name = "stockmin"
        Me.stockmin.Size = New System.Drawing.Size(89, 17)
        Me.stockmin.TabIndex = 151
        Me.stockmin.Text = "Stock Mín."
        Me.stockmin.UseVisualStyleBackColor = True
        '
        'stock
        '
        Me.stock.AutoSize = True
        Me.stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stock.Location = New System.Drawing.Point(22, 19)
        Me.stock.Name = "stock"
        Me.stock.Size = New System.Drawing.Size(59, 17)
        Me.stock.TabIndex = 150
        Me.stock.Text = "Stock"
        Me.stock.UseVisualStyleBackColor = True
        '
        'BalanceDeStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 681)
        Me.Controls.Add(Me.JrBtnNet2)
        Me.Controls.Add(Me.GroupBox23)
        Me.Controls.Add(Me.GroupBox22)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ExportarAExcel)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JRBtnNet1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.JrBtnNet15)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.JrBtnNet17)
        Me.KeyPreview = True
        Me.Name = "BalanceDeStock"
        Me.Text = "Balance de Stock"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControl1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents JrBtnNet17 As JRBtnNets.JRBtnNet
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents SumaResta As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Valor As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet15 As JRBtnNets.JRBtnNet
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ImprimirArticulos As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents JRBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents JrBtnNet2 As JRBtnNets.JRBtnNet
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Seccion As System.Windows.Forms.ComboBox
    Friend WithEvents StockMinCheck As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Operador As System.Windows.Forms.ComboBox
    Friend WithEvents ValorStock As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Descripcion As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Envase As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Marca As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Rubro As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Proveedor As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Clientes As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Cajas As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Vendedores As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoPago As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Operador2 As System.Windows.Forms.ComboBox
    Friend WithEvents ValorStock2 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboDoc As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Articulos As System.Windows.Forms.RadioButton
End Class
