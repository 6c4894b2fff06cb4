<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents txtPassword As System.Windows.Forms.TextBox
	Public WithEvents _lblLabels_1 As System.Windows.Forms.Label
	'OBSERVACIÓN: el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.  
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.txtPassword = New System.Windows.Forms.TextBox
		Me._lblLabels_1 = New System.Windows.Forms.Label
		Me.JrBtnNet1 = New JRBtnNets.JRBtnNet
		Me.JrBtnNet14 = New JRBtnNets.JRBtnNet
		Me.Empleado = New System.Windows.Forms.RadioButton
		Me.Administrador = New System.Windows.Forms.RadioButton
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Image = My.Resources.Resources.aceptar2
		Me.cmdOK.Location = New System.Drawing.Point(55, 149)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(98, 46)
		Me.cmdOK.TabIndex = 2
		Me.cmdOK.Text = "&Aceptar"
		Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Image = My.Resources.Resources.close2
		Me.cmdCancel.Location = New System.Drawing.Point(161, 149)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(94, 46)
		Me.cmdCancel.TabIndex = 3
		Me.cmdCancel.Text = "&Cancelar"
		Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'txtPassword
		'
		Me.txtPassword.AcceptsReturn = True
		Me.txtPassword.BackColor = System.Drawing.SystemColors.Window
		Me.txtPassword.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPassword.Enabled = False
		Me.txtPassword.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtPassword.Location = New System.Drawing.Point(112, 119)
		Me.txtPassword.MaxLength = 0
		Me.txtPassword.Name = "txtPassword"
		Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.txtPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPassword.Size = New System.Drawing.Size(155, 20)
		Me.txtPassword.TabIndex = 1
		'
		'_lblLabels_1
		'
		Me._lblLabels_1.BackColor = System.Drawing.SystemColors.Control
		Me._lblLabels_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblLabels_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblLabels_1.Location = New System.Drawing.Point(33, 120)
		Me._lblLabels_1.Name = "_lblLabels_1"
		Me._lblLabels_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblLabels_1.Size = New System.Drawing.Size(72, 18)
		Me._lblLabels_1.TabIndex = 0
		Me._lblLabels_1.Text = "&Contraseña:"
		'
		'JrBtnNet1
		'
		Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.flat
		Me.JrBtnNet1.BackColor = System.Drawing.SystemColors.Control
		Me.JrBtnNet1.BordeEsquinaMixto = True
		Me.JrBtnNet1.BotonBisel = CType(1, Short)
		Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Bisel
		Me.JrBtnNet1.BotonBordeBisel = CType(0, Short)
		Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
		Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.White
		Me.JrBtnNet1.BotonColor3 = System.Drawing.SystemColors.Control
		Me.JrBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
		Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.LeftToRight
		Me.JrBtnNet1.BotRedondeo = CType(0, Short)
		Me.JrBtnNet1.Dock = System.Windows.Forms.DockStyle.Top
		Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nofocus
		Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.Boton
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
		Me.JrBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
		Me.JrBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Vertical
		Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Oval
		Me.JrBtnNet1.Size = New System.Drawing.Size(310, 36)
		Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.bise
		Me.JrBtnNet1.T3DBisel = CType(10, Short)
		Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
		Me.JrBtnNet1.T3DProfSombra = CType(7, Short)
		Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
		Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
		Me.JrBtnNet1.TabIndex = 113
		Me.JrBtnNet1.Text = "JrBtnNet13"
		Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
		Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
		Me.JrBtnNet1.Texto = "Login PVentasNet"
		Me.JrBtnNet1.TextoColor = System.Drawing.Color.White
		Me.JrBtnNet1.TextoFadeX = CType(0, Short)
		Me.JrBtnNet1.TextoFadeY = CType(0, Short)
		Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Norm
		Me.JrBtnNet1.TextoOrwide = CType(0, Short)
		Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Noneffect
		Me.JrBtnNet1.Value = False
		'
		'JrBtnNet14
		'
		Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.flat
		Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.BordeEsquinaMixto = True
		Me.JrBtnNet14.BotonBisel = CType(1, Short)
		Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Bisel
		Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
		Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
		Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
		Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.LeftToRight
		Me.JrBtnNet14.BotRedondeo = CType(0, Short)
		Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.nofocus
		Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Boton
		Me.JrBtnNet14.Location = New System.Drawing.Point(0, 194)
		Me.JrBtnNet14.Name = "JrBtnNet14"
		Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
		Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center
		Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center
		Me.JrBtnNet14.ShapeAlto = CType(60, Short)
		Me.JrBtnNet14.ShapeAncho = CType(180, Short)
		Me.JrBtnNet14.ShapeBorde = CType(1, Short)
		Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
		Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Vertical
		Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Oval
		Me.JrBtnNet14.Size = New System.Drawing.Size(310, 41)
		Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.bise
		Me.JrBtnNet14.T3DBisel = CType(10, Short)
		Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
		Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
		Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
		Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.TabIndex = 121
		Me.JrBtnNet14.Text = "JrBtnNet14"
		Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
		Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
		Me.JrBtnNet14.Texto = ""
		Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
		Me.JrBtnNet14.TextoFadeX = CType(0, Short)
		Me.JrBtnNet14.TextoFadeY = CType(0, Short)
		Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Norm
		Me.JrBtnNet14.TextoOrwide = CType(0, Short)
		Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Noneffect
		Me.JrBtnNet14.Value = False
		'
		'Empleado
		'
		Me.Empleado.AutoSize = True
		Me.Empleado.Location = New System.Drawing.Point(55, 82)
		Me.Empleado.Name = "Empleado"
		Me.Empleado.Size = New System.Drawing.Size(72, 17)
		Me.Empleado.TabIndex = 122
		Me.Empleado.Text = "Empleado"
		Me.Empleado.UseVisualStyleBackColor = True
		'
		'Administrador
		'
		Me.Administrador.AutoSize = True
		Me.Administrador.Checked = True
		Me.Administrador.Location = New System.Drawing.Point(55, 59)
		Me.Administrador.Name = "Administrador"
		Me.Administrador.Size = New System.Drawing.Size(88, 17)
		Me.Administrador.TabIndex = 123
		Me.Administrador.TabStop = True
		Me.Administrador.Text = "Administrador"
		Me.Administrador.UseVisualStyleBackColor = True
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(173, 42)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(82, 71)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.PictureBox1.TabIndex = 124
		Me.PictureBox1.TabStop = False
		'
		'frmLogin
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(310, 235)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.Administrador)
		Me.Controls.Add(Me.Empleado)
		Me.Controls.Add(Me.JrBtnNet14)
		Me.Controls.Add(Me.JrBtnNet1)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.txtPassword)
		Me.Controls.Add(Me._lblLabels_1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(189, 232)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmLogin"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "PVentasNet Login"
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
	Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
	Friend WithEvents Empleado As System.Windows.Forms.RadioButton
	Friend WithEvents Administrador As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region
End Class
