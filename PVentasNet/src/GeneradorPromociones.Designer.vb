<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GeneradorPromociones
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

    'NOTA: el Diseñador de Windows Form necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Form.  
    'No lo modifique usando el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GeneradorPromociones))
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Rubro = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Marca = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Proveedor = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Envase = New System.Windows.Forms.ComboBox
        Me.DataGrid1 = New System.Windows.Forms.DataGridView
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Descripcion = New System.Windows.Forms.ComboBox
        Me.JrBtnNet17 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet1 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet
        Me.ImprimirPrecioArticulos = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Seccion = New System.Windows.Forms.ComboBox
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.ImprimirListas = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog
        Me.Descuento = New System.Windows.Forms.TextBox
        Me.DiaDesde = New System.Windows.Forms.DateTimePicker
        Me.DiaHasta = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ListaPrecios = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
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
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Rubro)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(224, 386)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox2.TabIndex = 130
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
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Marca)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 437)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox1.TabIndex = 131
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
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.Proveedor)
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(224, 437)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(208, 49)
        Me.GroupBox5.TabIndex = 134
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
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Envase)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 535)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox3.TabIndex = 135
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
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.AllowUserToDeleteRows = False
        Me.DataGrid1.AllowUserToOrderColumns = True
        Me.DataGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid1.Location = New System.Drawing.Point(7, 90)
        Me.DataGrid1.MultiSelect = False
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid1.Size = New System.Drawing.Size(972, 287)
        Me.DataGrid1.TabIndex = 138
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Descripcion)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(7, 486)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(212, 49)
        Me.GroupBox4.TabIndex = 139
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filtrar por Descripción"
        '
        'Descripcion
        '
        Me.Descripcion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Descripcion.FormattingEnabled = True
        Me.Descripcion.Location = New System.Drawing.Point(15, 19)
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.Size = New System.Drawing.Size(191, 24)
        Me.Descripcion.TabIndex = 1
        '
        'JrBtnNet17
        '
        Me.JrBtnNet17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet17.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Automätikk
        Me.JrBtnNet17.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.BordeEsquinaMixto = True
        Me.JrBtnNet17.BotonBisel = CType(1, Short)
        Me.JrBtnNet17.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.No_Border
        Me.JrBtnNet17.BotonBordeBisel = CType(1, Short)
        Me.JrBtnNet17.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet17.BotonColor1 = System.Drawing.Color.White
        Me.JrBtnNet17.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JrBtnNet17.BotonColor3 = System.Drawing.Color.Silver
        Me.JrBtnNet17.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal_arriba
        Me.JrBtnNet17.BotRedondeo = CType(2, Short)
        Me.JrBtnNet17.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Recuadro_y_texto
        Me.JrBtnNet17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet17.Location = New System.Drawing.Point(660, 38)
        Me.JrBtnNet17.Name = "JrBtnNet17"
        Me.JrBtnNet17.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet17.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet17.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centrado
        Me.JrBtnNet17.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centrado
        Me.JrBtnNet17.ShapeAlto = CType(60, Short)
        Me.JrBtnNet17.ShapeAncho = CType(180, Short)
        Me.JrBtnNet17.ShapeBorde = CType(1, Short)
        Me.JrBtnNet17.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Redondo
        Me.JrBtnNet17.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalLargaVB
        Me.JrBtnNet17.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Transparente
        Me.JrBtnNet17.Size = New System.Drawing.Size(250, 43)
        Me.JrBtnNet17.T3D = JRBtnNets.JRBtnNet.TextConstants.Externo
        Me.JrBtnNet17.T3DBisel = CType(10, Short)
        Me.JrBtnNet17.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet17.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet17.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet17.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.TabIndex = 125
        Me.JrBtnNet17.Text = "JrBtnNet13"
        Me.JrBtnNet17.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Izquierda
        Me.JrBtnNet17.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centrado
        Me.JrBtnNet17.Texto = "Registro: 0 de 0"
        Me.JrBtnNet17.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet17.TextoFadeX = CType(0, Short)
        Me.JrBtnNet17.TextoFadeY = CType(0, Short)
        Me.JrBtnNet17.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Sin_orientar
        Me.JrBtnNet17.TextoOrwide = CType(0, Short)
        Me.JrBtnNet17.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Invertido
        Me.JrBtnNet17.Value = False
        '
        'JrBtnNet1
        '
        Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Automätikk
        Me.JrBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BordeEsquinaMixto = True
        Me.JrBtnNet1.BotonBisel = CType(1, Short)
        Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.No_Border
        Me.JrBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet1.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Vertdos
        Me.JrBtnNet1.BotRedondeo = CType(0, Short)
        Me.JrBtnNet1.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.No
        Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet1.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet1.Name = "JrBtnNet1"
        Me.JrBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centrado
        Me.JrBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centrado
        Me.JrBtnNet1.ShapeAlto = CType(60, Short)
        Me.JrBtnNet1.ShapeAncho = CType(180, Short)
        Me.JrBtnNet1.ShapeBorde = CType(1, Short)
        Me.JrBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Redondo
        Me.JrBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalLargaVB
        Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Transparente
        Me.JrBtnNet1.Size = New System.Drawing.Size(984, 36)
        Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.Externo_Sombra
        Me.JrBtnNet1.T3DBisel = CType(10, Short)
        Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet1.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.TabIndex = 124
        Me.JrBtnNet1.Text = "JrBtnNet1"
        Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Derecha
        Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centrado
        Me.JrBtnNet1.Texto = ""
        Me.JrBtnNet1.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet1.TextoFadeX = CType(0, Short)
        Me.JrBtnNet1.TextoFadeY = CType(0, Short)
        Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Sin_orientar
        Me.JrBtnNet1.TextoOrwide = CType(0, Short)
        Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Normal
        Me.JrBtnNet1.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Automätikk
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.No_Border
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Vertdos
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.No
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 590)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centrado
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centrado
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Redondo
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DiagonalLargaVB
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Transparente
        Me.JrBtnNet14.Size = New System.Drawing.Size(984, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.Externo_Sombra
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 123
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Derecha
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centrado
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Sin_orientar
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Invertido
        Me.JrBtnNet14.Value = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.ShowHelp = True
        Me.PrintDialog1.UseEXDialog = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.Seccion)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(6, 386)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(213, 49)
        Me.GroupBox10.TabIndex = 178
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
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.ImprimirPrecioArticulos
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'ImprimirListas
        '
        '
        'PrintPreviewDialog2
        '
        Me.PrintPreviewDialog2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog2.Document = Me.ImprimirPrecioArticulos
        Me.PrintPreviewDialog2.Enabled = True
        Me.PrintPreviewDialog2.Icon = CType(resources.GetObject("PrintPreviewDialog2.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog2.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog2.Visible = False
        '
        'PrintDialog2
        '
        Me.PrintDialog2.ShowHelp = True
        Me.PrintDialog2.UseEXDialog = True
        '
        'Descuento
        '
        Me.Descuento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Descuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descuento.Location = New System.Drawing.Point(719, 413)
        Me.Descuento.MaxLength = 4
        Me.Descuento.Name = "Descuento"
        Me.Descuento.Size = New System.Drawing.Size(82, 38)
        Me.Descuento.TabIndex = 181
        Me.Descuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DiaDesde
        '
        Me.DiaDesde.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DiaDesde.CustomFormat = " dddd dd MMMM yy"
        Me.DiaDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DiaDesde.Location = New System.Drawing.Point(694, 455)
        Me.DiaDesde.Name = "DiaDesde"
        Me.DiaDesde.Size = New System.Drawing.Size(280, 26)
        Me.DiaDesde.TabIndex = 182
        '
        'DiaHasta
        '
        Me.DiaHasta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DiaHasta.CustomFormat = " dddd dd MMMM y"
        Me.DiaHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiaHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DiaHasta.Location = New System.Drawing.Point(694, 486)
        Me.DiaHasta.Name = "DiaHasta"
        Me.DiaHasta.Size = New System.Drawing.Size(280, 26)
        Me.DiaHasta.TabIndex = 183
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(619, 458)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 20)
        Me.Label3.TabIndex = 184
        Me.Label3.Text = "Desde :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(622, 490)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 20)
        Me.Label2.TabIndex = 185
        Me.Label2.Text = "Hasta :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(607, 422)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 20)
        Me.Label4.TabIndex = 186
        Me.Label4.Text = "Descuento :"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(807, 421)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 20)
        Me.Label5.TabIndex = 187
        Me.Label5.Text = "%"
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.exit2
        Me.Button5.Location = New System.Drawing.Point(710, 532)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(269, 57)
        Me.Button5.TabIndex = 147
        Me.Button5.Text = "Salir"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button8.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = My.Resources.Resources.gears2g
        Me.Button8.Location = New System.Drawing.Point(837, 391)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(142, 57)
        Me.Button8.TabIndex = 190
        Me.Button8.Text = "Generar Promociones"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(451, 532)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(254, 57)
        Me.Button6.TabIndex = 189
        Me.Button6.Text = "Listado de Promociones Modificaciones y Bajas"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = My.Resources.Resources.deseleccion24g
        Me.Button3.Location = New System.Drawing.Point(451, 459)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(149, 68)
        Me.Button3.TabIndex = 180
        Me.Button3.Text = "Cancelar Selección"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.seleccion24g
        Me.Button2.Location = New System.Drawing.Point(451, 386)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(149, 68)
        Me.Button2.TabIndex = 179
        Me.Button2.Text = "Seleccionar Todos"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = My.Resources.Resources.cancelfilter23w
        Me.Button4.Location = New System.Drawing.Point(303, 492)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(129, 84)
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
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Image = My.Resources.Resources.filter24
        Me.Button1.Location = New System.Drawing.Point(224, 491)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 85)
        Me.Button1.TabIndex = 136
        Me.Button1.Text = "Filtrar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ListaPrecios
        '
        Me.ListaPrecios.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListaPrecios.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListaPrecios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListaPrecios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListaPrecios.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ListaPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaPrecios.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaPrecios.Items.AddRange(New Object() {"Lista 1", "Lista 2", "Lista 3"})
        Me.ListaPrecios.Location = New System.Drawing.Point(732, 386)
        Me.ListaPrecios.Name = "ListaPrecios"
        Me.ListaPrecios.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaPrecios.Size = New System.Drawing.Size(92, 21)
        Me.ListaPrecios.TabIndex = 211
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(609, 391)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(112, 13)
        Me.Label6.TabIndex = 212
        Me.Label6.Text = "Elejir Lista Precios"
        '
        'GeneradorPromociones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button5
        Me.ClientSize = New System.Drawing.Size(984, 631)
        Me.Controls.Add(Me.ListaPrecios)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DiaHasta)
        Me.Controls.Add(Me.DiaDesde)
        Me.Controls.Add(Me.Descuento)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.JrBtnNet17)
        Me.Controls.Add(Me.JrBtnNet1)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.KeyPreview = True
        Me.Name = "GeneradorPromociones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generador Promociones"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet17 As JRBtnNets.JRBtnNet
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Rubro As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Marca As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Proveedor As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Envase As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Descripcion As System.Windows.Forms.ComboBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ImprimirPrecioArticulos As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Seccion As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ImprimirListas As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog2 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog2 As System.Windows.Forms.PrintDialog
    Friend WithEvents Descuento As System.Windows.Forms.TextBox
    Friend WithEvents DiaDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents DiaHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Public WithEvents ListaPrecios As System.Windows.Forms.ComboBox
    Public WithEvents Label6 As System.Windows.Forms.Label
End Class
