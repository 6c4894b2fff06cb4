<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportarImportarPrecios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportarImportarPrecios))
        Me.JrBtnNet18 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet20 = New JRBtnNets.JRBtnNet
        Me.Label12 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.subiendo = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.nombrearchup = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.AbrirInterface = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PorcentajeStock = New System.Windows.Forms.NumericUpDown
        Me.actualizar = New System.Windows.Forms.RadioButton
        Me.importar = New System.Windows.Forms.RadioButton
        Me.Command1 = New System.Windows.Forms.Button
        Me.descargando = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.nombrearchdown = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.cmdClose = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PorcentajeStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'JrBtnNet18
        '
        Me.JrBtnNet18.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Tradicional
        Me.JrBtnNet18.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BordeEsquinaMixto = True
        Me.JrBtnNet18.BotonBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.InsideFix
        Me.JrBtnNet18.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet18.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet18.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet18.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet18.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonGradiente = JRBtnNets.JRBtnNet.Fade.E3D
        Me.JrBtnNet18.BotRedondeo = CType(0, Short)
        Me.JrBtnNet18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet18.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Focused
        Me.JrBtnNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.Función = JRBtnNets.JRBtnNet.FuncConstants.JRBNTítulo
        Me.JrBtnNet18.Location = New System.Drawing.Point(0, 574)
        Me.JrBtnNet18.Name = "JrBtnNet18"
        Me.JrBtnNet18.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet18.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet18.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet18.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet18.ShapeAlto = CType(60, Short)
        Me.JrBtnNet18.ShapeAncho = CType(180, Short)
        Me.JrBtnNet18.ShapeBorde = CType(1, Short)
        Me.JrBtnNet18.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Linea
        Me.JrBtnNet18.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.HorizontalVertical
        Me.JrBtnNet18.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Boton
        Me.JrBtnNet18.Size = New System.Drawing.Size(808, 41)
        Me.JrBtnNet18.T3D = JRBtnNets.JRBtnNet.TextConstants.BiseladoEntrada
        Me.JrBtnNet18.T3DBisel = CType(10, Short)
        Me.JrBtnNet18.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet18.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet18.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet18.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.TabIndex = 139
        Me.JrBtnNet18.Text = "JrBtnNet18"
        Me.JrBtnNet18.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet18.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet18.Texto = ""
        Me.JrBtnNet18.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet18.TextoFadeX = CType(0, Short)
        Me.JrBtnNet18.TextoFadeY = CType(0, Short)
        Me.JrBtnNet18.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet18.TextoOrwide = CType(0, Short)
        Me.JrBtnNet18.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.BiseladoClásico
        Me.JrBtnNet18.Value = False
        '
        'JrBtnNet20
        '
        Me.JrBtnNet20.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Tradicional
        Me.JrBtnNet20.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BordeEsquinaMixto = True
        Me.JrBtnNet20.BotonBisel = CType(1, Short)
        Me.JrBtnNet20.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.InsideFix
        Me.JrBtnNet20.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet20.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet20.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet20.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet20.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonGradiente = JRBtnNets.JRBtnNet.Fade.E3D
        Me.JrBtnNet20.BotRedondeo = CType(0, Short)
        Me.JrBtnNet20.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet20.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Focused
        Me.JrBtnNet20.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.Función = JRBtnNets.JRBtnNet.FuncConstants.JRBNTítulo
        Me.JrBtnNet20.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet20.Name = "JrBtnNet20"
        Me.JrBtnNet20.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet20.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet20.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet20.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet20.ShapeAlto = CType(60, Short)
        Me.JrBtnNet20.ShapeAncho = CType(180, Short)
        Me.JrBtnNet20.ShapeBorde = CType(1, Short)
        Me.JrBtnNet20.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Linea
        Me.JrBtnNet20.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.HorizontalVertical
        Me.JrBtnNet20.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Boton
        Me.JrBtnNet20.Size = New System.Drawing.Size(808, 36)
        Me.JrBtnNet20.T3D = JRBtnNets.JRBtnNet.TextConstants.BiseladoEntrada
        Me.JrBtnNet20.T3DBisel = CType(10, Short)
        Me.JrBtnNet20.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet20.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet20.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet20.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.TabIndex = 138
        Me.JrBtnNet20.Text = "JrBtnNet20"
        Me.JrBtnNet20.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet20.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet20.Texto = "Exportar e Importar Artículos, Precios y Datos"
        Me.JrBtnNet20.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet20.TextoFadeX = CType(0, Short)
        Me.JrBtnNet20.TextoFadeY = CType(0, Short)
        Me.JrBtnNet20.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet20.TextoOrwide = CType(0, Short)
        Me.JrBtnNet20.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.BiseladoClásico
        Me.JrBtnNet20.Value = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Red
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(15, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(781, 83)
        Me.Label12.TabIndex = 149
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(306, 163)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(172, 16)
        Me.LinkLabel1.TabIndex = 153
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Link a servidor Barato..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.subiendo)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.nombrearchup)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 198)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(767, 115)
        Me.GroupBox1.TabIndex = 156
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Exportar Archivo"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(540, 50)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(33, 19)
        Me.Button3.TabIndex = 166
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = False
        '
        'subiendo
        '
        Me.subiendo.AutoSize = True
        Me.subiendo.Location = New System.Drawing.Point(627, 14)
        Me.subiendo.Name = "subiendo"
        Me.subiendo.Size = New System.Drawing.Size(109, 13)
        Me.subiendo.TabIndex = 165
        Me.subiendo.Text = "Exportando Archivo..."
        Me.subiendo.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 161
        Me.Label4.Text = "Nombre Archivo:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Image = My.Resources.Resources.Upload24g
        Me.Button1.Location = New System.Drawing.Point(593, 33)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(166, 47)
        Me.Button1.TabIndex = 157
        Me.Button1.Text = "Exportar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Precios y Datos de Artículos"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'nombrearchup
        '
        Me.nombrearchup.AcceptsReturn = True
        Me.nombrearchup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nombrearchup.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.nombrearchup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nombrearchup.Location = New System.Drawing.Point(142, 47)
        Me.nombrearchup.MaxLength = 0
        Me.nombrearchup.Name = "nombrearchup"
        Me.nombrearchup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nombrearchup.Size = New System.Drawing.Size(344, 20)
        Me.nombrearchup.TabIndex = 154
        Me.nombrearchup.Tag = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.AbrirInterface)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.PorcentajeStock)
        Me.GroupBox2.Controls.Add(Me.actualizar)
        Me.GroupBox2.Controls.Add(Me.importar)
        Me.GroupBox2.Controls.Add(Me.Command1)
        Me.GroupBox2.Controls.Add(Me.descargando)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.nombrearchdown)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 319)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(767, 134)
        Me.GroupBox2.TabIndex = 157
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Importar Archivo y Restaurarlo"
        '
        'AbrirInterface
        '
        Me.AbrirInterface.AutoSize = True
        Me.AbrirInterface.Location = New System.Drawing.Point(252, 74)
        Me.AbrirInterface.Name = "AbrirInterface"
        Me.AbrirInterface.Size = New System.Drawing.Size(279, 17)
        Me.AbrirInterface.TabIndex = 172
        Me.AbrirInterface.Text = "Abrir Interface de Importación (Stock via medio digital)"
        Me.AbrirInterface.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(519, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 171
        Me.Label9.Text = "%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(312, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 13)
        Me.Label3.TabIndex = 170
        Me.Label3.Text = "Porcentaje de Stock a importar:"
        '
        'PorcentajeStock
        '
        Me.PorcentajeStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PorcentajeStock.Location = New System.Drawing.Point(473, 100)
        Me.PorcentajeStock.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PorcentajeStock.Name = "PorcentajeStock"
        Me.PorcentajeStock.Size = New System.Drawing.Size(44, 20)
        Me.PorcentajeStock.TabIndex = 169
        Me.PorcentajeStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PorcentajeStock.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'actualizar
        '
        Me.actualizar.AutoSize = True
        Me.actualizar.Checked = True
        Me.actualizar.Location = New System.Drawing.Point(9, 102)
        Me.actualizar.Name = "actualizar"
        Me.actualizar.Size = New System.Drawing.Size(302, 17)
        Me.actualizar.TabIndex = 168
        Me.actualizar.TabStop = True
        Me.actualizar.Text = "Actualizar Stock Local con Compras de archivo remoto   ->"
        Me.actualizar.UseVisualStyleBackColor = True
        '
        'importar
        '
        Me.importar.AutoSize = True
        Me.importar.Location = New System.Drawing.Point(9, 74)
        Me.importar.Name = "importar"
        Me.importar.Size = New System.Drawing.Size(207, 17)
        Me.importar.TabIndex = 167
        Me.importar.Text = "Importar stock Total de archivo remoto"
        Me.importar.UseVisualStyleBackColor = True
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(540, 42)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(33, 19)
        Me.Command1.TabIndex = 165
        Me.Command1.Text = "..."
        Me.Command1.UseVisualStyleBackColor = False
        '
        'descargando
        '
        Me.descargando.AutoSize = True
        Me.descargando.Location = New System.Drawing.Point(622, 8)
        Me.descargando.Name = "descargando"
        Me.descargando.Size = New System.Drawing.Size(108, 13)
        Me.descargando.TabIndex = 163
        Me.descargando.Text = "Importando Archivo..."
        Me.descargando.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 13)
        Me.Label8.TabIndex = 158
        Me.Label8.Text = "Nombre Archivo:"
        '
        'nombrearchdown
        '
        Me.nombrearchdown.AcceptsReturn = True
        Me.nombrearchdown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nombrearchdown.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.nombrearchdown.ForeColor = System.Drawing.SystemColors.WindowText
        Me.nombrearchdown.Location = New System.Drawing.Point(142, 42)
        Me.nombrearchdown.MaxLength = 0
        Me.nombrearchdown.Name = "nombrearchdown"
        Me.nombrearchdown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nombrearchdown.Size = New System.Drawing.Size(344, 20)
        Me.nombrearchdown.TabIndex = 157
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Image = My.Resources.Resources.download24g
        Me.Button2.Location = New System.Drawing.Point(593, 28)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(166, 47)
        Me.Button2.TabIndex = 156
        Me.Button2.Text = "Importar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " y Restaurar Precios y Datos de Articulos"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(443, 497)
        Me.ProgressBar1.Maximum = 140
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(335, 18)
        Me.ProgressBar1.TabIndex = 168
        Me.ProgressBar1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 475)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 13)
        Me.Label2.TabIndex = 169
        Me.Label2.Text = "Nombre Archivo  Local:"
        Me.Label2.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Image = My.Resources.Resources.exit2
        Me.cmdClose.Location = New System.Drawing.Point(600, 521)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(178, 47)
        Me.cmdClose.TabIndex = 173
        Me.cmdClose.Text = "&Salir"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'ExportarImportarPrecios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(808, 615)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.JrBtnNet18)
        Me.Controls.Add(Me.JrBtnNet20)
        Me.Name = "ExportarImportarPrecios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exportar e Importar Precios y Datos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PorcentajeStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents JrBtnNet18 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet20 As JRBtnNets.JRBtnNet
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents subiendo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents nombrearchup As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents descargando As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents nombrearchdown As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents actualizar As System.Windows.Forms.RadioButton
    Friend WithEvents importar As System.Windows.Forms.RadioButton
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PorcentajeStock As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents AbrirInterface As System.Windows.Forms.RadioButton
End Class
