<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NumeroZ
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
        Me.JrBtnNet10 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.SuspendLayout()
        '
        'JrBtnNet10
        '
        Me.JrBtnNet10.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.WindowsDefault
        Me.JrBtnNet10.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BordeEsquinaMixto = True
        Me.JrBtnNet10.BotonBisel = CType(1, Short)
        Me.JrBtnNet10.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.WindowsDefault
        Me.JrBtnNet10.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet10.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet10.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet10.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet10.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BotonGradiente = JRBtnNets.JRBtnNet.Fade.CloseGradient
        Me.JrBtnNet10.BotRedondeo = CType(0, Short)
        Me.JrBtnNet10.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet10.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.WindowsDefault
        Me.JrBtnNet10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.Función = JRBtnNets.JRBtnNet.FuncConstants.WindowsDefault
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
        Me.JrBtnNet10.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.goSolid
        Me.JrBtnNet10.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.HatchDiagCross
        Me.JrBtnNet10.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.goRectangle
        Me.JrBtnNet10.Size = New System.Drawing.Size(695, 36)
        Me.JrBtnNet10.T3D = JRBtnNets.JRBtnNet.TextConstants.EmbosseMix
        Me.JrBtnNet10.T3DBisel = CType(10, Short)
        Me.JrBtnNet10.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet10.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet10.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet10.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.TabIndex = 124
        Me.JrBtnNet10.Text = "JrBtnNet10"
        Me.JrBtnNet10.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
        Me.JrBtnNet10.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
        Me.JrBtnNet10.Texto = "Número Z"
        Me.JrBtnNet10.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet10.TextoFadeX = CType(0, Short)
        Me.JrBtnNet10.TextoFadeY = CType(0, Short)
        Me.JrBtnNet10.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.goHorizontal
        Me.JrBtnNet10.TextoOrwide = CType(0, Short)
        Me.JrBtnNet10.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.WindowsDefault
        Me.JrBtnNet10.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.WindowsDefault
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.WindowsDefault
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.CloseGradient
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.WindowsDefault
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.WindowsDefault
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 220)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.goSolid
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.HatchDiagCross
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.goRectangle
        Me.JrBtnNet14.Size = New System.Drawing.Size(695, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.EmbosseMix
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 125
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.goHorizontal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.goZoomOut
        Me.JrBtnNet14.Value = False
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Image = Global.PVentasNet.My.Resources.Resources.close2
        Me.Button2.Location = New System.Drawing.Point(355, 167)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(122, 47)
        Me.Button2.TabIndex = 132
        Me.Button2.Text = "&Cancelar"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Image = Global.PVentasNet.My.Resources.Resources.aceptar2
        Me.Button1.Location = New System.Drawing.Point(225, 167)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(122, 47)
        Me.Button1.TabIndex = 131
        Me.Button1.Text = "&Aceptar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(389, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 16)
        Me.Label2.TabIndex = 130
        Me.Label2.Text = "Hasta :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(187, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 16)
        Me.Label1.TabIndex = 129
        Me.Label1.Text = "Desde :"
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaskedTextBox1.Location = New System.Drawing.Point(190, 105)
        Me.MaskedTextBox1.Mask = "0000"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(111, 22)
        Me.MaskedTextBox1.TabIndex = 133
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaskedTextBox2.Location = New System.Drawing.Point(392, 105)
        Me.MaskedTextBox2.Mask = "0000"
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.Size = New System.Drawing.Size(111, 22)
        Me.MaskedTextBox2.TabIndex = 134
        '
        'NumeroZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 261)
        Me.ControlBox = False
        Me.Controls.Add(Me.MaskedTextBox2)
        Me.Controls.Add(Me.MaskedTextBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet10)
        Me.MaximumSize = New System.Drawing.Size(711, 300)
        Me.MinimumSize = New System.Drawing.Size(711, 300)
        Me.Name = "NumeroZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NumeroZ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents JrBtnNet10 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
End Class
