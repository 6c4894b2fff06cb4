<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Compact
#Region "Código generado por el Diseñador de Windows Forms "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'El Diseñador de Windows Forms requiere esta llamada.
		InitializeComponent()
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
	Public WithEvents Command22 As System.Windows.Forms.Button
	Public WithEvents Command25 As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
	Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
	'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Command22 = New System.Windows.Forms.Button()
		Me.Command25 = New System.Windows.Forms.Button()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
		Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
		Me.SuspendLayout()
		'
		'Command22
		'
		Me.Command22.BackColor = System.Drawing.SystemColors.Control
		Me.Command22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command22.Image = CType(My.Resources.close2, System.Drawing.Image)
		Me.Command22.Location = New System.Drawing.Point(179, 137)
		Me.Command22.Name = "Command22"
		Me.Command22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command22.Size = New System.Drawing.Size(96, 45)
		Me.Command22.TabIndex = 2
		Me.Command22.Text = "&Cancelar"
		Me.Command22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Command22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Command22.UseVisualStyleBackColor = False
		'
		'Command25
		'
		Me.Command25.BackColor = System.Drawing.SystemColors.Control
		Me.Command25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command25.Image = CType(My.Resources.aceptar2, System.Drawing.Image)
		Me.Command25.Location = New System.Drawing.Point(63, 137)
		Me.Command25.Name = "Command25"
		Me.Command25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command25.Size = New System.Drawing.Size(96, 45)
		Me.Command25.TabIndex = 1
		Me.Command25.Text = "&Aceptar"
		Me.Command25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Command25.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Command25.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Red
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me.Label1.Location = New System.Drawing.Point(23, 54)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(293, 62)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Se Recomienda que realice primero un Backup de la Base de Datos"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'JrBtnNet13
		'
		Me.JrBtnNet13.Apariencia = CType(0, JRBtnNets.JRBtnNet.AparienciaConstants)
		Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
		Me.JrBtnNet13.BordeEsquinaMixto = True
		Me.JrBtnNet13.BotonBisel = CType(1, Short)
		Me.JrBtnNet13.BotonBorde = CType(0, JRBtnNets.JRBtnNet.BorderConstants)
		Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
		Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
		Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(192, 192, 255)
		Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
		Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
		Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
		Me.JrBtnNet13.BotonGradiente = CType(3, JRBtnNets.JRBtnNet.Fade)
		Me.JrBtnNet13.BotRedondeo = CType(0, Short)
		Me.JrBtnNet13.Dock = System.Windows.Forms.DockStyle.Top
		Me.JrBtnNet13.DrawFocus = CType(0, JRBtnNets.JRBtnNet.DrawFocusConst)
		Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet13.Función = CType(0, JRBtnNets.JRBtnNet.FuncConstants)
		Me.JrBtnNet13.Location = New System.Drawing.Point(0, 0)
		Me.JrBtnNet13.Name = "JrBtnNet13"
		Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(192, 0, 0)
		Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
		Me.JrBtnNet13.ShapeAlignX = CType(2, JRBtnNets.JRBtnNet.ShapeXConstants)
		Me.JrBtnNet13.ShapeAlignY = CType(2, JRBtnNets.JRBtnNet.ShapeYConstants)
		Me.JrBtnNet13.ShapeAlto = CType(60, Short)
		Me.JrBtnNet13.ShapeAncho = CType(180, Short)
		Me.JrBtnNet13.ShapeBorde = CType(1, Short)
		Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(255, 255, 128)
		Me.JrBtnNet13.ShapeBordeTipo = CType(0, JRBtnNets.JRBtnNet.BordeTipo)
		Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(255, 192, 128)
		Me.JrBtnNet13.ShapeHatchTipo = CType(6, JRBtnNets.JRBtnNet.HatchTipo)
		Me.JrBtnNet13.ShapeTipo = CType(0, JRBtnNets.JRBtnNet.ShapeTipoConstants)
		Me.JrBtnNet13.Size = New System.Drawing.Size(339, 36)
		Me.JrBtnNet13.T3D = CType(7, JRBtnNets.JRBtnNet.TextConstants)
		Me.JrBtnNet13.T3DBisel = CType(10, Short)
		Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
		Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
		Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
		Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
		Me.JrBtnNet13.TabIndex = 110
		Me.JrBtnNet13.Text = "JrBtnNet13"
		Me.JrBtnNet13.TextAlignX = CType(2, JRBtnNets.JRBtnNet.TextXConstants)
		Me.JrBtnNet13.TextAlignY = CType(2, JRBtnNets.JRBtnNet.TextYConstants)
		Me.JrBtnNet13.Texto = "Compactar Base De Datos"
		Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
		Me.JrBtnNet13.TextoFadeX = CType(0, Short)
		Me.JrBtnNet13.TextoFadeY = CType(0, Short)
		Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet13.TextoOrientado = CType(0, JRBtnNets.JRBtnNet.TextoOrientacion)
		Me.JrBtnNet13.TextoOrwide = CType(0, Short)
		Me.JrBtnNet13.UpDownEfect = CType(2, JRBtnNets.JRBtnNet.UpDownConstants)
		Me.JrBtnNet13.Value = False
		'
		'JrBtnNet14
		'
		Me.JrBtnNet14.Apariencia = CType(0, JRBtnNets.JRBtnNet.AparienciaConstants)
		Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.BordeEsquinaMixto = True
		Me.JrBtnNet14.BotonBisel = CType(1, Short)
		Me.JrBtnNet14.BotonBorde = CType(0, JRBtnNets.JRBtnNet.BorderConstants)
		Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
		Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
		Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
		Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.BotonGradiente = CType(3, JRBtnNets.JRBtnNet.Fade)
		Me.JrBtnNet14.BotRedondeo = CType(0, Short)
		Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.JrBtnNet14.DrawFocus = CType(0, JRBtnNets.JRBtnNet.DrawFocusConst)
		Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet14.Función = CType(0, JRBtnNets.JRBtnNet.FuncConstants)
		Me.JrBtnNet14.Location = New System.Drawing.Point(0, 180)
		Me.JrBtnNet14.Name = "JrBtnNet14"
		Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(192, 0, 0)
		Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
		Me.JrBtnNet14.ShapeAlignX = CType(2, JRBtnNets.JRBtnNet.ShapeXConstants)
		Me.JrBtnNet14.ShapeAlignY = CType(2, JRBtnNets.JRBtnNet.ShapeYConstants)
		Me.JrBtnNet14.ShapeAlto = CType(60, Short)
		Me.JrBtnNet14.ShapeAncho = CType(180, Short)
		Me.JrBtnNet14.ShapeBorde = CType(1, Short)
		Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(255, 255, 128)
		Me.JrBtnNet14.ShapeBordeTipo = CType(0, JRBtnNets.JRBtnNet.BordeTipo)
		Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(255, 192, 128)
		Me.JrBtnNet14.ShapeHatchTipo = CType(6, JRBtnNets.JRBtnNet.HatchTipo)
		Me.JrBtnNet14.ShapeTipo = CType(0, JRBtnNets.JRBtnNet.ShapeTipoConstants)
		Me.JrBtnNet14.Size = New System.Drawing.Size(339, 41)
		Me.JrBtnNet14.T3D = CType(7, JRBtnNets.JRBtnNet.TextConstants)
		Me.JrBtnNet14.T3DBisel = CType(10, Short)
		Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
		Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
		Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
		Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.TabIndex = 118
		Me.JrBtnNet14.Text = "JrBtnNet14"
		Me.JrBtnNet14.TextAlignX = CType(2, JRBtnNets.JRBtnNet.TextXConstants)
		Me.JrBtnNet14.TextAlignY = CType(2, JRBtnNets.JRBtnNet.TextYConstants)
		Me.JrBtnNet14.Texto = ""
		Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
		Me.JrBtnNet14.TextoFadeX = CType(0, Short)
		Me.JrBtnNet14.TextoFadeY = CType(0, Short)
		Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet14.TextoOrientado = CType(0, JRBtnNets.JRBtnNet.TextoOrientacion)
		Me.JrBtnNet14.TextoOrwide = CType(0, Short)
		Me.JrBtnNet14.UpDownEfect = CType(2, JRBtnNets.JRBtnNet.UpDownConstants)
		Me.JrBtnNet14.Value = False
		'
		'Compact
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(339, 221)
		Me.Controls.Add(Me.JrBtnNet14)
		Me.Controls.Add(Me.JrBtnNet13)
		Me.Controls.Add(Me.Command22)
		Me.Controls.Add(Me.Command25)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(-1, 18)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Compact"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Compactar Base de Datos"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
