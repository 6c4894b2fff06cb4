<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class LoginForm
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
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginForm))
    Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
    Me.UsernameLabel = New System.Windows.Forms.Label()
    Me.PasswordLabel = New System.Windows.Forms.Label()
    Me.UsernameTextBox = New System.Windows.Forms.TextBox()
    Me.PasswordTextBox = New System.Windows.Forms.TextBox()
    Me.OK = New System.Windows.Forms.Button()
    Me.Cancel = New System.Windows.Forms.Button()
    Me.JrBtnNet1 = New JRBtnNets.JRBtnNet()
    Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'LogoPictureBox
    '
    Me.LogoPictureBox.Image = My.Resources.Resources.caja2464
    Me.LogoPictureBox.Location = New System.Drawing.Point(52, 161)
    Me.LogoPictureBox.Name = "LogoPictureBox"
    Me.LogoPictureBox.Size = New System.Drawing.Size(103, 83)
    Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
    Me.LogoPictureBox.TabIndex = 0
    Me.LogoPictureBox.TabStop = False
    '
    'UsernameLabel
    '
    Me.UsernameLabel.Location = New System.Drawing.Point(204, 68)
    Me.UsernameLabel.Name = "UsernameLabel"
    Me.UsernameLabel.Size = New System.Drawing.Size(220, 23)
    Me.UsernameLabel.TabIndex = 0
    Me.UsernameLabel.Text = "&Nombre de usuario"
    Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'PasswordLabel
    '
    Me.PasswordLabel.Location = New System.Drawing.Point(204, 125)
    Me.PasswordLabel.Name = "PasswordLabel"
    Me.PasswordLabel.Size = New System.Drawing.Size(220, 23)
    Me.PasswordLabel.TabIndex = 2
    Me.PasswordLabel.Text = "&Contraseña"
    Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'UsernameTextBox
    '
    Me.UsernameTextBox.Location = New System.Drawing.Point(206, 88)
    Me.UsernameTextBox.Name = "UsernameTextBox"
    Me.UsernameTextBox.Size = New System.Drawing.Size(220, 20)
    Me.UsernameTextBox.TabIndex = 1
    '
    'PasswordTextBox
    '
    Me.PasswordTextBox.Location = New System.Drawing.Point(206, 145)
    Me.PasswordTextBox.Name = "PasswordTextBox"
    Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.PasswordTextBox.Size = New System.Drawing.Size(220, 20)
    Me.PasswordTextBox.TabIndex = 3
    '
    'OK
    '
    Me.OK.Image = My.Resources.Resources.aceptar2
    Me.OK.Location = New System.Drawing.Point(197, 190)
    Me.OK.Name = "OK"
    Me.OK.Size = New System.Drawing.Size(105, 57)
    Me.OK.TabIndex = 4
    Me.OK.Text = "&Aceptar"
    Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.OK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.OK.UseVisualStyleBackColor = False
    '
    'Cancel
    '
    Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Cancel.Image = My.Resources.Resources.close2
    Me.Cancel.Location = New System.Drawing.Point(321, 190)
    Me.Cancel.Name = "Cancel"
    Me.Cancel.Size = New System.Drawing.Size(106, 57)
    Me.Cancel.TabIndex = 5
    Me.Cancel.Text = "&Cancelar"
    Me.Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.Cancel.UseVisualStyleBackColor = False
    '
    'JrBtnNet1
    '
    Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.jbnStandard
    Me.JrBtnNet1.BackColor = System.Drawing.SystemColors.Control
    Me.JrBtnNet1.BordeEsquinaMixto = True
    Me.JrBtnNet1.BotonBisel = CType(1, Short)
    Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.jbnSinBorde
    Me.JrBtnNet1.BotonBordeBisel = CType(0, Short)
    Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
    Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.White
    Me.JrBtnNet1.BotonColor3 = System.Drawing.SystemColors.Control
    Me.JrBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
    Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.jbnSinGradiente
    Me.JrBtnNet1.BotRedondeo = CType(0, Short)
    Me.JrBtnNet1.Dock = System.Windows.Forms.DockStyle.Top
    Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.jbnSHOWFOCUS
    Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.jbnToogle
    Me.JrBtnNet1.Location = New System.Drawing.Point(0, 0)
    Me.JrBtnNet1.Name = "JrBtnNet1"
    Me.JrBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.JrBtnNet1.SelectGrupo = CType(0, Byte)
    Me.JrBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jbnxCenter
    Me.JrBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jbnyCenter
    Me.JrBtnNet1.ShapeAlto = CType(60, Short)
    Me.JrBtnNet1.ShapeAncho = CType(180, Short)
    Me.JrBtnNet1.ShapeBorde = CType(1, Short)
    Me.JrBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.JrBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.jbnSinBordeLinea
    Me.JrBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.jbnr15_blocks
    Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.jbnSHAPERectangle
    Me.JrBtnNet1.Size = New System.Drawing.Size(460, 36)
    Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.jbnTMSBSombraBisel
    Me.JrBtnNet1.T3DBisel = CType(10, Short)
    Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
    Me.JrBtnNet1.T3DProfSombra = CType(7, Short)
    Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
    Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
    Me.JrBtnNet1.TabIndex = 114
    Me.JrBtnNet1.Text = "JrBtnNet13"
    Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jbnxCenter
    Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jbnyCenter
    Me.JrBtnNet1.Texto = "Login PVentasNet"
    Me.JrBtnNet1.TextoColor = System.Drawing.Color.White
    Me.JrBtnNet1.TextoFadeX = CType(0, Short)
    Me.JrBtnNet1.TextoFadeY = CType(0, Short)
    Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jbnHorizontal
    Me.JrBtnNet1.TextoOrwide = CType(0, Short)
    Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jbnLight
    Me.JrBtnNet1.Value = False
    '
    'JrBtnNet14
    '
    Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.jbnStandard
    Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
    Me.JrBtnNet14.BordeEsquinaMixto = True
    Me.JrBtnNet14.BotonBisel = CType(1, Short)
    Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.jbnSinBorde
    Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
    Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
    Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
    Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
    Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
    Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.jbnSinGradiente
    Me.JrBtnNet14.BotRedondeo = CType(0, Short)
    Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.jbnSHOWFOCUS
    Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.jbnToogle
    Me.JrBtnNet14.Location = New System.Drawing.Point(0, 250)
    Me.JrBtnNet14.Name = "JrBtnNet14"
    Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
    Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.jbnxCenter
    Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.jbnyCenter
    Me.JrBtnNet14.ShapeAlto = CType(60, Short)
    Me.JrBtnNet14.ShapeAncho = CType(180, Short)
    Me.JrBtnNet14.ShapeBorde = CType(1, Short)
    Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.jbnSinBordeLinea
    Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.jbnr15_blocks
    Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.jbnSHAPERectangle
    Me.JrBtnNet14.Size = New System.Drawing.Size(460, 41)
    Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.jbnTMSBSombraBisel
    Me.JrBtnNet14.T3DBisel = CType(10, Short)
    Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
    Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
    Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
    Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
    Me.JrBtnNet14.TabIndex = 122
    Me.JrBtnNet14.Text = "JrBtnNet14"
    Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.jbnxCenter
    Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.jbnyCenter
    Me.JrBtnNet14.Texto = ""
    Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
    Me.JrBtnNet14.TextoFadeX = CType(0, Short)
    Me.JrBtnNet14.TextoFadeY = CType(0, Short)
    Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.jbnHorizontal
    Me.JrBtnNet14.TextoOrwide = CType(0, Short)
    Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.jbnLight
    Me.JrBtnNet14.Value = False
    '
    'PictureBox1
    '
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(45, 45)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(103, 103)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
    Me.PictureBox1.TabIndex = 123
    Me.PictureBox1.TabStop = False
    '
    'LoginForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.Cancel
    Me.ClientSize = New System.Drawing.Size(460, 291)
    Me.Controls.Add(Me.PictureBox1)
    Me.Controls.Add(Me.JrBtnNet14)
    Me.Controls.Add(Me.JrBtnNet1)
    Me.Controls.Add(Me.Cancel)
    Me.Controls.Add(Me.OK)
    Me.Controls.Add(Me.PasswordTextBox)
    Me.Controls.Add(Me.UsernameTextBox)
    Me.Controls.Add(Me.PasswordLabel)
    Me.Controls.Add(Me.UsernameLabel)
    Me.Controls.Add(Me.LogoPictureBox)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "LoginForm"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Login"
    CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
  Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
