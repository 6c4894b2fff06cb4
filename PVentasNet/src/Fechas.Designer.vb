<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fechas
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
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.MonthCalendar2 = New System.Windows.Forms.MonthCalendar()
        Me.JrBtnNet10 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(100, 79)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 0
        '
        'MonthCalendar2
        '
        Me.MonthCalendar2.Location = New System.Drawing.Point(412, 79)
        Me.MonthCalendar2.Name = "MonthCalendar2"
        Me.MonthCalendar2.TabIndex = 1
        '
        'JrBtnNet10
        '
        Me.JrBtnNet10.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Jr2003
        Me.JrBtnNet10.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BordeEsquinaMixto = True
        Me.JrBtnNet10.BotonBisel = CType(1, Short)
        Me.JrBtnNet10.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BevelBorder
        Me.JrBtnNet10.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet10.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet10.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet10.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet10.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeUpDownCubic
        Me.JrBtnNet10.BotRedondeo = CType(0, Short)
        Me.JrBtnNet10.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet10.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Ninguno
        Me.JrBtnNet10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.Función = JRBtnNets.JRBtnNet.FuncConstants.Momentaneo
        Me.JrBtnNet10.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet10.Name = "JrBtnNet10"
        Me.JrBtnNet10.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet10.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet10.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center
        Me.JrBtnNet10.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center
        Me.JrBtnNet10.ShapeAlto = CType(60, Short)
        Me.JrBtnNet10.ShapeAncho = CType(180, Short)
        Me.JrBtnNet10.ShapeBorde = CType(1, Short)
        Me.JrBtnNet10.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Trozos
        Me.JrBtnNet10.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Forma2
        Me.JrBtnNet10.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JrBtnNet10.Size = New System.Drawing.Size(760, 36)
        Me.JrBtnNet10.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.JrBtnNet10.T3DBisel = CType(10, Short)
        Me.JrBtnNet10.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet10.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet10.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet10.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.TabIndex = 123
        Me.JrBtnNet10.Text = "JrBtnNet10"
        Me.JrBtnNet10.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
        Me.JrBtnNet10.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
        Me.JrBtnNet10.Texto = "Fechas"
        Me.JrBtnNet10.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet10.TextoFadeX = CType(0, Short)
        Me.JrBtnNet10.TextoFadeY = CType(0, Short)
        Me.JrBtnNet10.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Ángulo0
        Me.JrBtnNet10.TextoOrwide = CType(0, Short)
        Me.JrBtnNet10.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Sin_efecto
        Me.JrBtnNet10.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Jr2003
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.BevelBorder
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.FadeUpDownCubic
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Ninguno
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Momentaneo
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 308)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Trozos
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Forma2
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectangle
        Me.JrBtnNet14.Size = New System.Drawing.Size(760, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.Sin3D
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 124
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Ángulo0
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Efecto3DDual
        Me.JrBtnNet14.Value = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(97, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 16)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "Desde :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(409, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 16)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "Hasta :"
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.aceptar2
        Me.Button1.Location = New System.Drawing.Point(244, 263)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(122, 47)
        Me.Button1.TabIndex = 127
        Me.Button1.Text = "&Aceptar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Image = My.Resources.Resources.close2
        Me.Button2.Location = New System.Drawing.Point(395, 263)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(122, 47)
        Me.Button2.TabIndex = 128
        Me.Button2.Text = "&Cancelar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Fechas
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(760, 349)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet10)
        Me.Controls.Add(Me.MonthCalendar2)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.MaximumSize = New System.Drawing.Size(776, 388)
        Me.MinimumSize = New System.Drawing.Size(776, 388)
        Me.Name = "Fechas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fechas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents MonthCalendar2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents JrBtnNet10 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
