<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguracionServidor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfiguracionServidor))
        Me.JrBtnNet20 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet18 = New JRBtnNets.JRBtnNet()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.contraseñaftp = New System.Windows.Forms.TextBox()
        Me.usuarioftp = New System.Windows.Forms.TextBox()
        Me.servidorftp = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.servidorhttp = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'JrBtnNet20
        '
        Me.JrBtnNet20.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Metalizado
        Me.JrBtnNet20.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BordeEsquinaMixto = True
        Me.JrBtnNet20.BotonBisel = CType(1, Short)
        Me.JrBtnNet20.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Blanco
        Me.JrBtnNet20.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet20.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet20.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet20.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet20.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Initial_Final
        Me.JrBtnNet20.BotRedondeo = CType(0, Short)
        Me.JrBtnNet20.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet20.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Rectangulo
        Me.JrBtnNet20.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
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
        Me.JrBtnNet20.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Circulo
        Me.JrBtnNet20.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet20.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Diamante
        Me.JrBtnNet20.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Ninguno
        Me.JrBtnNet20.Size = New System.Drawing.Size(802, 36)
        Me.JrBtnNet20.T3D = JRBtnNets.JRBtnNet.TextConstants.Bajo
        Me.JrBtnNet20.T3DBisel = CType(10, Short)
        Me.JrBtnNet20.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet20.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet20.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet20.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet20.TabIndex = 139
        Me.JrBtnNet20.Text = "JrBtnNet20"
        Me.JrBtnNet20.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet20.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet20.Texto = "Configuración Servidor de la Nube"
        Me.JrBtnNet20.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet20.TextoFadeX = CType(0, Short)
        Me.JrBtnNet20.TextoFadeY = CType(0, Short)
        Me.JrBtnNet20.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet20.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Ninguno
        Me.JrBtnNet20.TextoOrwide = CType(0, Short)
        Me.JrBtnNet20.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Ninguno
        Me.JrBtnNet20.Value = False
        '
        'JrBtnNet18
        '
        Me.JrBtnNet18.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Metalizado
        Me.JrBtnNet18.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BordeEsquinaMixto = True
        Me.JrBtnNet18.BotonBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Blanco
        Me.JrBtnNet18.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet18.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet18.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet18.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet18.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Initial_Final
        Me.JrBtnNet18.BotRedondeo = CType(0, Short)
        Me.JrBtnNet18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet18.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Rectangulo
        Me.JrBtnNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JrBtnNet18.Location = New System.Drawing.Point(0, 480)
        Me.JrBtnNet18.Name = "JrBtnNet18"
        Me.JrBtnNet18.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet18.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet18.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet18.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet18.ShapeAlto = CType(60, Short)
        Me.JrBtnNet18.ShapeAncho = CType(180, Short)
        Me.JrBtnNet18.ShapeBorde = CType(1, Short)
        Me.JrBtnNet18.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Circulo
        Me.JrBtnNet18.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Diamante
        Me.JrBtnNet18.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Ninguno
        Me.JrBtnNet18.Size = New System.Drawing.Size(802, 41)
        Me.JrBtnNet18.T3D = JRBtnNets.JRBtnNet.TextConstants.Bajo
        Me.JrBtnNet18.T3DBisel = CType(10, Short)
        Me.JrBtnNet18.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet18.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet18.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet18.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.TabIndex = 140
        Me.JrBtnNet18.Text = "JrBtnNet18"
        Me.JrBtnNet18.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet18.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet18.Texto = ""
        Me.JrBtnNet18.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet18.TextoFadeX = CType(0, Short)
        Me.JrBtnNet18.TextoFadeY = CType(0, Short)
        Me.JrBtnNet18.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Ninguno
        Me.JrBtnNet18.TextoOrwide = CType(0, Short)
        Me.JrBtnNet18.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Ninguno
        Me.JrBtnNet18.Value = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.contraseñaftp)
        Me.GroupBox1.Controls.Add(Me.usuarioftp)
        Me.GroupBox1.Controls.Add(Me.servidorftp)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 216)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(744, 130)
        Me.GroupBox1.TabIndex = 157
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "FTP (Carga y Descarga)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(98, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 13)
        Me.Label11.TabIndex = 164
        Me.Label11.Text = "ftp://"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 160
        Me.Label3.Text = "Contraseña FTP:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 159
        Me.Label2.Text = "Usuario FTP:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 158
        Me.Label1.Text = "Servidor FTP:"
        '
        'contraseñaftp
        '
        Me.contraseñaftp.AcceptsReturn = True
        Me.contraseñaftp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.contraseñaftp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.contraseñaftp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.contraseñaftp.Location = New System.Drawing.Point(142, 94)
        Me.contraseñaftp.MaxLength = 0
        Me.contraseñaftp.Name = "contraseñaftp"
        Me.contraseñaftp.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.contraseñaftp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.contraseñaftp.Size = New System.Drawing.Size(243, 20)
        Me.contraseñaftp.TabIndex = 156
        Me.contraseñaftp.Text = "<FTP_PASSWORD>"
        '
        'usuarioftp
        '
        Me.usuarioftp.AcceptsReturn = True
        Me.usuarioftp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.usuarioftp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.usuarioftp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.usuarioftp.Location = New System.Drawing.Point(142, 54)
        Me.usuarioftp.MaxLength = 0
        Me.usuarioftp.Name = "usuarioftp"
        Me.usuarioftp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.usuarioftp.Size = New System.Drawing.Size(243, 20)
        Me.usuarioftp.TabIndex = 155
        Me.usuarioftp.Text = "usuario_nube"
        '
        'servidorftp
        '
        Me.servidorftp.AcceptsReturn = True
        Me.servidorftp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.servidorftp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.servidorftp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.servidorftp.Location = New System.Drawing.Point(142, 20)
        Me.servidorftp.MaxLength = 0
        Me.servidorftp.Name = "servidorftp"
        Me.servidorftp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.servidorftp.Size = New System.Drawing.Size(311, 20)
        Me.servidorftp.TabIndex = 153
        Me.servidorftp.Text = "nube.example"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.servidorhttp)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 354)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(743, 62)
        Me.GroupBox2.TabIndex = 158
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "HTTP (Descarga)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(102, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 162
        Me.Label10.Text = "http://"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 161
        Me.Label9.Text = "Servidor Http:"
        '
        'servidorhttp
        '
        Me.servidorhttp.AcceptsReturn = True
        Me.servidorhttp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.servidorhttp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.servidorhttp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.servidorhttp.Location = New System.Drawing.Point(142, 14)
        Me.servidorhttp.MaxLength = 0
        Me.servidorhttp.Name = "servidorhttp"
        Me.servidorhttp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.servidorhttp.Size = New System.Drawing.Size(311, 20)
        Me.servidorhttp.TabIndex = 160
        Me.servidorhttp.Text = "nube.example/BackUps"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Image = Global.PVentasNet.My.Resources.Resources.floppy
        Me.Button3.Location = New System.Drawing.Point(211, 422)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(344, 47)
        Me.Button3.TabIndex = 159
        Me.Button3.Text = "Guardar Datos del Servidor"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Image = Global.PVentasNet.My.Resources.Resources.gtk_edit2
        Me.Button4.Location = New System.Drawing.Point(621, 163)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(131, 47)
        Me.Button4.TabIndex = 168
        Me.Button4.Text = "Restaurar Servidor Predeterminado"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Red
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(12, 59)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(781, 79)
        Me.Label12.TabIndex = 169
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Image = Global.PVentasNet.My.Resources.Resources.exit2
        Me.cmdClose.Location = New System.Drawing.Point(583, 422)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(169, 47)
        Me.cmdClose.TabIndex = 170
        Me.cmdClose.Text = "&Salir"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'ConfiguracionServidor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(802, 521)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.JrBtnNet18)
        Me.Controls.Add(Me.JrBtnNet20)
        Me.Name = "ConfiguracionServidor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuración Servidor de la Nube"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents JrBtnNet20 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet18 As JRBtnNets.JRBtnNet
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents contraseñaftp As System.Windows.Forms.TextBox
    Public WithEvents usuarioftp As System.Windows.Forms.TextBox
    Public WithEvents servidorftp As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents servidorhttp As System.Windows.Forms.TextBox
    Public WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents Button4 As System.Windows.Forms.Button
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents cmdClose As System.Windows.Forms.Button
End Class
