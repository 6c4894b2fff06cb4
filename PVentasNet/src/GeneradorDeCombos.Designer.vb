<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GeneradorDeCombos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GeneradorDeCombos))
        Me.JrBtnNet1 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Descrip2 = New System.Windows.Forms.TextBox()
        Me.Cant2 = New System.Windows.Forms.TextBox()
        Me.Codigo2 = New System.Windows.Forms.TextBox()
        Me.Descrip1 = New System.Windows.Forms.TextBox()
        Me.Cant1 = New System.Windows.Forms.TextBox()
        Me.Codigo1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DiaHasta = New System.Windows.Forms.DateTimePicker()
        Me.DiaDesde = New System.Windows.Forms.DateTimePicker()
        Me.PrecioFinal = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.JrBtnNet15 = New JRBtnNets.JRBtnNet()
        Me.ListaPrecios = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'JrBtnNet1
        '
        Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.BtnNormal
        Me.JrBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BordeEsquinaMixto = True
        Me.JrBtnNet1.BotonBisel = CType(1, Short)
        Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Beveled
        Me.JrBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet1.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradientRadial
        Me.JrBtnNet1.BotRedondeo = CType(0, Short)
        Me.JrBtnNet1.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.None
        Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet1.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet1.Name = "JrBtnNet1"
        Me.JrBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center
        Me.JrBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center
        Me.JrBtnNet1.ShapeAlto = CType(60, Short)
        Me.JrBtnNet1.ShapeAncho = CType(180, Short)
        Me.JrBtnNet1.ShapeBorde = CType(1, Short)
        Me.JrBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JrBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.SolidDiamond
        Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Ninguno
        Me.JrBtnNet1.Size = New System.Drawing.Size(856, 36)
        Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DIncrustado
        Me.JrBtnNet1.T3DBisel = CType(10, Short)
        Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet1.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.TabIndex = 125
        Me.JrBtnNet1.Text = "JrBtnNet1"
        Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
        Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
        Me.JrBtnNet1.Texto = ""
        Me.JrBtnNet1.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet1.TextoFadeX = CType(0, Short)
        Me.JrBtnNet1.TextoFadeY = CType(0, Short)
        Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet1.TextoOrwide = CType(0, Short)
        Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.None
        Me.JrBtnNet1.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.BtnNormal
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Beveled
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradientRadial
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.None
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 354)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.SolidDiamond
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Ninguno
        Me.JrBtnNet14.Size = New System.Drawing.Size(856, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DIncrustado
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 126
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.DownEffect
        Me.JrBtnNet14.Value = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(163, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 16)
        Me.Label6.TabIndex = 218
        Me.Label6.Text = "Cantidad"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(40, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 16)
        Me.Label5.TabIndex = 217
        Me.Label5.Text = "Código"
        '
        'Descrip2
        '
        Me.Descrip2.Location = New System.Drawing.Point(236, 143)
        Me.Descrip2.Name = "Descrip2"
        Me.Descrip2.Size = New System.Drawing.Size(403, 20)
        Me.Descrip2.TabIndex = 215
        Me.Descrip2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cant2
        '
        Me.Cant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cant2.Location = New System.Drawing.Point(166, 142)
        Me.Cant2.Name = "Cant2"
        Me.Cant2.Size = New System.Drawing.Size(64, 20)
        Me.Cant2.TabIndex = 214
        Me.Cant2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Codigo2
        '
        Me.Codigo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codigo2.Location = New System.Drawing.Point(19, 142)
        Me.Codigo2.Name = "Codigo2"
        Me.Codigo2.Size = New System.Drawing.Size(100, 20)
        Me.Codigo2.TabIndex = 213
        Me.Codigo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Descrip1
        '
        Me.Descrip1.Location = New System.Drawing.Point(236, 114)
        Me.Descrip1.Name = "Descrip1"
        Me.Descrip1.Size = New System.Drawing.Size(403, 20)
        Me.Descrip1.TabIndex = 212
        Me.Descrip1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cant1
        '
        Me.Cant1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cant1.Location = New System.Drawing.Point(166, 113)
        Me.Cant1.Name = "Cant1"
        Me.Cant1.Size = New System.Drawing.Size(64, 20)
        Me.Cant1.TabIndex = 211
        Me.Cant1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Codigo1
        '
        Me.Codigo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codigo1.Location = New System.Drawing.Point(19, 113)
        Me.Codigo1.Name = "Codigo1"
        Me.Codigo1.Size = New System.Drawing.Size(100, 20)
        Me.Codigo1.TabIndex = 210
        Me.Codigo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(70, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 20)
        Me.Label4.TabIndex = 207
        Me.Label4.Text = "Precio :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(258, 217)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 20)
        Me.Label2.TabIndex = 206
        Me.Label2.Text = "Hasta :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(255, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 20)
        Me.Label3.TabIndex = 205
        Me.Label3.Text = "Desde :"
        '
        'DiaHasta
        '
        Me.DiaHasta.CustomFormat = " dddd dd MMMM yy"
        Me.DiaHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiaHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DiaHasta.Location = New System.Drawing.Point(330, 213)
        Me.DiaHasta.Name = "DiaHasta"
        Me.DiaHasta.Size = New System.Drawing.Size(280, 26)
        Me.DiaHasta.TabIndex = 204
        '
        'DiaDesde
        '
        Me.DiaDesde.CustomFormat = " dddd dd MMMM yy"
        Me.DiaDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DiaDesde.Location = New System.Drawing.Point(330, 182)
        Me.DiaDesde.Name = "DiaDesde"
        Me.DiaDesde.Size = New System.Drawing.Size(280, 26)
        Me.DiaDesde.TabIndex = 203
        '
        'PrecioFinal
        '
        Me.PrecioFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrecioFinal.Location = New System.Drawing.Point(143, 198)
        Me.PrecioFinal.MaxLength = 10
        Me.PrecioFinal.Name = "PrecioFinal"
        Me.PrecioFinal.Size = New System.Drawing.Size(106, 26)
        Me.PrecioFinal.TabIndex = 202
        Me.PrecioFinal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(125, 113)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(35, 21)
        Me.Button1.TabIndex = 220
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Location = New System.Drawing.Point(125, 142)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(35, 21)
        Me.Button3.TabIndex = 221
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.delete24
        Me.Button2.Location = New System.Drawing.Point(411, 268)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 57)
        Me.Button2.TabIndex = 216
        Me.Button2.Text = "Borrar Combo"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Image = My.Resources.Resources.floppy
        Me.Button8.Location = New System.Drawing.Point(629, 182)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(142, 57)
        Me.Button8.TabIndex = 209
        Me.Button8.Text = "Guardar Combo"
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(151, 268)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(254, 57)
        Me.Button6.TabIndex = 208
        Me.Button6.Text = "Listado de Combos Modificaciones y Bajas"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.exit2
        Me.Button5.Location = New System.Drawing.Point(527, 268)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(155, 57)
        Me.Button5.TabIndex = 201
        Me.Button5.Text = "Salir"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'JrBtnNet15
        '
        Me.JrBtnNet15.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Beveled
        Me.JrBtnNet15.BordeEsquinaMixto = True
        Me.JrBtnNet15.BotonBisel = CType(3, Short)
        Me.JrBtnNet15.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Meseta
        Me.JrBtnNet15.BotonBordeBisel = CType(3, Short)
        Me.JrBtnNet15.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet15.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet15.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet15.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet15.BotonGradiente = JRBtnNets.JRBtnNet.Fade.GradientVertical
        Me.JrBtnNet15.BotRedondeo = CType(10, Short)
        Me.JrBtnNet15.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.None
        Me.JrBtnNet15.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.Función = JRBtnNets.JRBtnNet.FuncConstants.VK_Shift
        Me.JrBtnNet15.Location = New System.Drawing.Point(796, 61)
        Me.JrBtnNet15.Name = "JrBtnNet15"
        Me.JrBtnNet15.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet15.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet15.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center
        Me.JrBtnNet15.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center
        Me.JrBtnNet15.ShapeAlto = CType(60, Short)
        Me.JrBtnNet15.ShapeAncho = CType(180, Short)
        Me.JrBtnNet15.ShapeBorde = CType(1, Short)
        Me.JrBtnNet15.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solid
        Me.JrBtnNet15.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.SolidDiamond
        Me.JrBtnNet15.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Ninguno
        Me.JrBtnNet15.Size = New System.Drawing.Size(48, 46)
        Me.JrBtnNet15.T3D = JRBtnNets.JRBtnNet.TextConstants.T3DIncrustado
        Me.JrBtnNet15.T3DBisel = CType(10, Short)
        Me.JrBtnNet15.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet15.T3DProfSombra = CType(5, Short)
        Me.JrBtnNet15.T3DSombraColor1 = System.Drawing.Color.Red
        Me.JrBtnNet15.T3DSombraColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.TabIndex = 222
        Me.JrBtnNet15.Text = "JrBtnNet15"
        Me.JrBtnNet15.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
        Me.JrBtnNet15.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
        Me.JrBtnNet15.Texto = "?"
        Me.JrBtnNet15.TextoColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet15.TextoFadeX = CType(-1, Short)
        Me.JrBtnNet15.TextoFadeY = CType(-4, Short)
        Me.JrBtnNet15.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet15.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Right
        Me.JrBtnNet15.TextoOrwide = CType(0, Short)
        Me.JrBtnNet15.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.BothEffect
        Me.JrBtnNet15.Value = False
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
        Me.ListaPrecios.Location = New System.Drawing.Point(162, 56)
        Me.ListaPrecios.Name = "ListaPrecios"
        Me.ListaPrecios.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaPrecios.Size = New System.Drawing.Size(92, 21)
        Me.ListaPrecios.TabIndex = 223
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(40, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 224
        Me.Label1.Text = "Elejir Lista Precios"
        '
        'GeneradorDeCombos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(856, 395)
        Me.Controls.Add(Me.ListaPrecios)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.JrBtnNet15)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Descrip2)
        Me.Controls.Add(Me.Cant2)
        Me.Controls.Add(Me.Codigo2)
        Me.Controls.Add(Me.Descrip1)
        Me.Controls.Add(Me.Cant1)
        Me.Controls.Add(Me.Codigo1)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DiaHasta)
        Me.Controls.Add(Me.DiaDesde)
        Me.Controls.Add(Me.PrecioFinal)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet1)
        Me.Name = "GeneradorDeCombos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generador de Combos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Descrip2 As System.Windows.Forms.TextBox
    Friend WithEvents Cant2 As System.Windows.Forms.TextBox
    Friend WithEvents Codigo2 As System.Windows.Forms.TextBox
    Friend WithEvents Descrip1 As System.Windows.Forms.TextBox
    Friend WithEvents Cant1 As System.Windows.Forms.TextBox
    Friend WithEvents Codigo1 As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DiaHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents DiaDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents PrecioFinal As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet15 As JRBtnNets.JRBtnNet
    Public WithEvents ListaPrecios As System.Windows.Forms.ComboBox
    Public WithEvents Label1 As System.Windows.Forms.Label
End Class
