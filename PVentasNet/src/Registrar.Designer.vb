<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Registrar
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'Llamada requerida por el Diseñador de Windows Forms
        InitializeComponent()
        AddHandler Me.Load, AddressOf Registrar_Load
    End Sub
    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents SendMail As System.Windows.Forms.Button
    Public WithEvents Salir As System.Windows.Forms.Button
    Public WithEvents BtnRegistro As System.Windows.Forms.Button
    Public WithEvents NroSerie As System.Windows.Forms.TextBox
    Public WithEvents Identificador As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Registrar))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnRegistro = New System.Windows.Forms.Button()
        Me.NroSerie = New System.Windows.Forms.TextBox()
        Me.Identificador = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.JrBtnNet20 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet18 = New JRBtnNets.JRBtnNet()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pagar = New System.Windows.Forms.Button()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.SendMail = New System.Windows.Forms.Button()
        Me.Salir = New System.Windows.Forms.Button()
        Me.BtnGenerar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnRegistro
        '
        Me.BtnRegistro.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRegistro.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegistro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRegistro.Location = New System.Drawing.Point(298, 401)
        Me.BtnRegistro.Name = "BtnRegistro"
        Me.BtnRegistro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRegistro.Size = New System.Drawing.Size(174, 33)
        Me.BtnRegistro.TabIndex = 4
        Me.BtnRegistro.Text = "Registrar"
        Me.BtnRegistro.UseVisualStyleBackColor = False
        '
        'NroSerie
        '
        Me.NroSerie.AcceptsReturn = True
        Me.NroSerie.BackColor = System.Drawing.SystemColors.Window
        Me.NroSerie.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NroSerie.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NroSerie.Location = New System.Drawing.Point(168, 362)
        Me.NroSerie.MaxLength = 0
        Me.NroSerie.Name = "NroSerie"
        Me.NroSerie.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NroSerie.Size = New System.Drawing.Size(281, 20)
        Me.NroSerie.TabIndex = 3
        Me.NroSerie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Identificador
        '
        Me.Identificador.AcceptsReturn = True
        Me.Identificador.BackColor = System.Drawing.SystemColors.Window
        Me.Identificador.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Identificador.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Identificador.Location = New System.Drawing.Point(240, 329)
        Me.Identificador.MaxLength = 0
        Me.Identificador.Name = "Identificador"
        Me.Identificador.ReadOnly = True
        Me.Identificador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Identificador.Size = New System.Drawing.Size(209, 20)
        Me.Identificador.TabIndex = 0
        Me.Identificador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(567, 161)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(16, 362)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(153, 25)
        Me._Label1_1.TabIndex = 2
        Me._Label1_1.Text = "Número de Serie :"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(16, 329)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(228, 25)
        Me._Label1_0.TabIndex = 1
        Me._Label1_0.Text = "Número de Identificación :"
        '
        'JrBtnNet20
        '
        Me.JrBtnNet20.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.jrOffice2007_deactivated
        Me.JrBtnNet20.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BordeEsquinaMixto = True
        Me.JrBtnNet20.BotonBisel = CType(1, Short)
        Me.JrBtnNet20.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.jrClásico
        Me.JrBtnNet20.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet20.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet20.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet20.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet20.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.JrBtnNet20.BotRedondeo = CType(0, Short)
        Me.JrBtnNet20.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet20.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.jrFocusNo
        Me.JrBtnNet20.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.Función = JRBtnNets.JRBtnNet.FuncConstants.jrBoton
        Me.JrBtnNet20.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet20.Name = "JrBtnNet20"
        Me.JrBtnNet20.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet20.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet20.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrShapeCenter
        Me.JrBtnNet20.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrShapeMiddle
        Me.JrBtnNet20.ShapeAlto = CType(60, Short)
        Me.JrBtnNet20.ShapeAncho = CType(180, Short)
        Me.JrBtnNet20.ShapeBorde = CType(1, Short)
        Me.JrBtnNet20.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.jrSólido
        Me.JrBtnNet20.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hor
        Me.JrBtnNet20.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.jrTexto
        Me.JrBtnNet20.Size = New System.Drawing.Size(587, 36)
        Me.JrBtnNet20.T3D = JRBtnNets.JRBtnNet.TextConstants.jrBiselado
        Me.JrBtnNet20.T3DBisel = CType(10, Short)
        Me.JrBtnNet20.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet20.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet20.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet20.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.TabIndex = 82
        Me.JrBtnNet20.Text = "JrBtnNet20"
        Me.JrBtnNet20.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrTextCenter
        Me.JrBtnNet20.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrTextCenter
        Me.JrBtnNet20.Texto = "Registrar "
        Me.JrBtnNet20.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet20.TextoFadeX = CType(0, Short)
        Me.JrBtnNet20.TextoFadeY = CType(0, Short)
        Me.JrBtnNet20.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet20.TextoOrwide = CType(0, Short)
        Me.JrBtnNet20.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrLeft
        Me.JrBtnNet20.Value = False
        '
        'JrBtnNet18
        '
        Me.JrBtnNet18.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.jrOffice2007_deactivated
        Me.JrBtnNet18.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BordeEsquinaMixto = True
        Me.JrBtnNet18.BotonBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.jrClásico
        Me.JrBtnNet18.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet18.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet18.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet18.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet18.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.JrBtnNet18.BotRedondeo = CType(0, Short)
        Me.JrBtnNet18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet18.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.jrFocusNo
        Me.JrBtnNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.Función = JRBtnNets.JRBtnNet.FuncConstants.jrBoton
        Me.JrBtnNet18.Location = New System.Drawing.Point(0, 478)
        Me.JrBtnNet18.Name = "JrBtnNet18"
        Me.JrBtnNet18.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet18.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet18.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jrShapeCenter
        Me.JrBtnNet18.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jrShapeMiddle
        Me.JrBtnNet18.ShapeAlto = CType(60, Short)
        Me.JrBtnNet18.ShapeAncho = CType(180, Short)
        Me.JrBtnNet18.ShapeBorde = CType(1, Short)
        Me.JrBtnNet18.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.jrSólido
        Me.JrBtnNet18.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Hor
        Me.JrBtnNet18.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.jrTexto
        Me.JrBtnNet18.Size = New System.Drawing.Size(587, 41)
        Me.JrBtnNet18.T3D = JRBtnNets.JRBtnNet.TextConstants.jrBiselado
        Me.JrBtnNet18.T3DBisel = CType(10, Short)
        Me.JrBtnNet18.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet18.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet18.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet18.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.TabIndex = 126
        Me.JrBtnNet18.Text = "JrBtnNet18"
        Me.JrBtnNet18.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jrTextCenter
        Me.JrBtnNet18.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jrTextCenter
        Me.JrBtnNet18.Texto = ""
        Me.JrBtnNet18.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet18.TextoFadeX = CType(0, Short)
        Me.JrBtnNet18.TextoFadeY = CType(0, Short)
        Me.JrBtnNet18.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jrHorizontal
        Me.JrBtnNet18.TextoOrwide = CType(0, Short)
        Me.JrBtnNet18.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jrLeft
        Me.JrBtnNet18.Value = False
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(3, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(567, 61)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "Programa NO REGISTRADO"
        '
        'Pagar
        '
        Me.Pagar.BackColor = System.Drawing.SystemColors.Control
        Me.Pagar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pagar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pagar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pagar.Image = My.Resources.Resources.coins2
        Me.Pagar.Location = New System.Drawing.Point(174, 401)
        Me.Pagar.Name = "Pagar"
        Me.Pagar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pagar.Size = New System.Drawing.Size(118, 71)
        Me.Pagar.TabIndex = 128
        Me.Pagar.Text = "Pagar Licencia"
        Me.Pagar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Pagar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Pagar.UseVisualStyleBackColor = False
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Image = My.Resources.Resources.buscar
        Me.Command4.Location = New System.Drawing.Point(298, 441)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(174, 31)
        Me.Command4.TabIndex = 8
        Me.Command4.Text = "Ver Página Web"
        Me.Command4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Command4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Command4.UseVisualStyleBackColor = False
        '
        'SendMail
        '
        Me.SendMail.AutoEllipsis = True
        Me.SendMail.BackColor = System.Drawing.SystemColors.Control
        Me.SendMail.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SendMail.Image = My.Resources.Resources.email
        Me.SendMail.Location = New System.Drawing.Point(7, 401)
        Me.SendMail.Name = "SendMail"
        Me.SendMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SendMail.Size = New System.Drawing.Size(161, 71)
        Me.SendMail.TabIndex = 7
        Me.SendMail.Text = "Enviar EMail de Registro"
        Me.SendMail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SendMail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SendMail.UseVisualStyleBackColor = False
        '
        'Salir
        '
        Me.Salir.BackColor = System.Drawing.SystemColors.Control
        Me.Salir.Cursor = System.Windows.Forms.Cursors.Default
        Me.Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Salir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Salir.Image = My.Resources.Resources.exit2
        Me.Salir.Location = New System.Drawing.Point(478, 402)
        Me.Salir.Name = "Salir"
        Me.Salir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Salir.Size = New System.Drawing.Size(97, 71)
        Me.Salir.TabIndex = 5
        Me.Salir.Text = "Salir"
        Me.Salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Salir.UseVisualStyleBackColor = False
        '
        'BtnGenerar
        '
        Me.BtnGenerar.AutoEllipsis = True
        Me.BtnGenerar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGenerar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnGenerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGenerar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnGenerar.Image = My.Resources.Resources.gears2g
        Me.BtnGenerar.Location = New System.Drawing.Point(12, 264)
        Me.BtnGenerar.Name = "BtnGenerar"
        Me.BtnGenerar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnGenerar.Size = New System.Drawing.Size(558, 49)
        Me.BtnGenerar.TabIndex = 129
        Me.BtnGenerar.Text = "GENERAR NÚMERO DE IDENTIFICAIÓN"
        Me.BtnGenerar.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGenerar.UseVisualStyleBackColor = False
        '
        'Registrar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(587, 519)
        Me.Controls.Add(Me.BtnGenerar)
        Me.Controls.Add(Me.Pagar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.JrBtnNet18)
        Me.Controls.Add(Me.JrBtnNet20)
        Me.Controls.Add(Me.Command4)
        Me.Controls.Add(Me.SendMail)
        Me.Controls.Add(Me.Salir)
        Me.Controls.Add(Me.BtnRegistro)
        Me.Controls.Add(Me.NroSerie)
        Me.Controls.Add(Me.Identificador)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(8, 28)
        Me.Name = "Registrar"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REGISTRAR "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents JrBtnNet20 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet18 As JRBtnNets.JRBtnNet
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Pagar As System.Windows.Forms.Button
    Public WithEvents BtnGenerar As System.Windows.Forms.Button
#End Region
End Class
