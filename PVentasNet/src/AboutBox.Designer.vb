<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox))
        Me.LabelProductName = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.LabelCopyright = New System.Windows.Forms.Label
        Me.LabelCompanyName = New System.Windows.Forms.Label
        Me.TextBoxDescription = New System.Windows.Forms.TextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.JrBtnNet1 = New JRBtnNets.JRBtnNet
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.OKButton = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelProductName
        '
        Me.LabelProductName.AutoSize = True
        Me.LabelProductName.Location = New System.Drawing.Point(166, 44)
        Me.LabelProductName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelProductName.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(104, 13)
        Me.LabelProductName.TabIndex = 4
        Me.LabelProductName.Text = "Nombre de producto"
        Me.LabelProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Location = New System.Drawing.Point(166, 66)
        Me.LabelVersion.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelVersion.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(42, 13)
        Me.LabelVersion.TabIndex = 5
        Me.LabelVersion.Text = "Versión"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.Location = New System.Drawing.Point(166, 88)
        Me.LabelCopyright.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelCopyright.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(51, 13)
        Me.LabelCopyright.TabIndex = 6
        Me.LabelCopyright.Text = "Copyright"
        Me.LabelCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.AutoSize = True
        Me.LabelCompanyName.Location = New System.Drawing.Point(166, 109)
        Me.LabelCompanyName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelCompanyName.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(121, 13)
        Me.LabelCompanyName.TabIndex = 1
        Me.LabelCompanyName.Text = "Nombre de la compañía"
        Me.LabelCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Location = New System.Drawing.Point(166, 128)
        Me.TextBoxDescription.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.TextBoxDescription.Multiline = True
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.ReadOnly = True
        Me.TextBoxDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxDescription.Size = New System.Drawing.Size(257, 123)
        Me.TextBoxDescription.TabIndex = 2
        Me.TextBoxDescription.TabStop = False
        Me.TextBoxDescription.Text = resources.GetString("TextBoxDescription.Text")
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(21, 280)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(123, 13)
        Me.LinkLabel1.TabIndex = 89
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.sistemasventas.example"
        '
        'JrBtnNet1
        '
        Me.JrBtnNet1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Apariencia_ToolBar
        Me.JrBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BordeEsquinaMixto = True
        Me.JrBtnNet1.BotonBisel = CType(1, Short)
        Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Borde_None
        Me.JrBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet1.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Vertical
        Me.JrBtnNet1.BotRedondeo = CType(0, Short)
        Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawEnable
        Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.Función_Normal
        Me.JrBtnNet1.Location = New System.Drawing.Point(-1, 0)
        Me.JrBtnNet1.Name = "JrBtnNet1"
        Me.JrBtnNet1.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet1.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet1.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet1.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet1.ShapeAlto = CType(60, Short)
        Me.JrBtnNet1.ShapeAncho = CType(180, Short)
        Me.JrBtnNet1.ShapeBorde = CType(1, Short)
        Me.JrBtnNet1.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet1.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.CuadricBaja
        Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Shape_Normal
        Me.JrBtnNet1.Size = New System.Drawing.Size(449, 36)
        Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.Text_Raised
        Me.JrBtnNet1.T3DBisel = CType(10, Short)
        Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet1.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.TabIndex = 115
        Me.JrBtnNet1.Text = "JrBtnNet1"
        Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Text_Center
        Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Text_Middle
        Me.JrBtnNet1.Texto = ""
        Me.JrBtnNet1.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet1.TextoFadeX = CType(0, Short)
        Me.JrBtnNet1.TextoFadeY = CType(0, Short)
        Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Orientado_Normal
        Me.JrBtnNet1.TextoOrwide = CType(0, Short)
        Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.UpDown_None
        Me.JrBtnNet1.Value = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(21, 321)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(128, 13)
        Me.LinkLabel2.TabIndex = 116
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Tutoriales de PVentasNet"
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Apariencia_ToolBar
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Borde_None
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Vertical
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.DrawEnable
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Función_Normal
        Me.JrBtnNet14.Location = New System.Drawing.Point(-1, 355)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.CuadricBaja
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Shape_Normal
        Me.JrBtnNet14.Size = New System.Drawing.Size(449, 51)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.Text_Raised
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 117
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Text_Center
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Text_Middle
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Orientado_Normal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.UpDown_Small
        Me.JrBtnNet14.Value = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(17, 162)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(116, 102)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 118
        Me.PictureBox1.TabStop = False
        '
        'imgLogo
        '
        Me.imgLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgLogo.Image = My.Resources.Resources.PVentasNet2
        Me.imgLogo.Location = New System.Drawing.Point(8, 34)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(136, 122)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 87
        Me.imgLogo.TabStop = False
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.Image = My.Resources.Resources.aceptar2
        Me.OKButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OKButton.Location = New System.Drawing.Point(323, 280)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(103, 46)
        Me.OKButton.TabIndex = 3
        Me.OKButton.Text = "&Aceptar"
        Me.OKButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'AboutBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 399)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.JrBtnNet1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LabelProductName)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelCopyright)
        Me.Controls.Add(Me.LabelCompanyName)
        Me.Controls.Add(Me.TextBoxDescription)
        Me.Controls.Add(Me.OKButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Acerca de PVentasNet"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Public WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
