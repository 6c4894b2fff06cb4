<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguracionTicket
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
        Me.ConfigTicket = New System.Windows.Forms.GroupBox()
        Me.NEnvase = New System.Windows.Forms.NumericUpDown()
        Me.NUnidad = New System.Windows.Forms.NumericUpDown()
        Me.NDescripcion = New System.Windows.Forms.NumericUpDown()
        Me.NMarca = New System.Windows.Forms.NumericUpDown()
        Me.NRubro = New System.Windows.Forms.NumericUpDown()
        Me.Envase = New System.Windows.Forms.CheckBox()
        Me.Unidad = New System.Windows.Forms.CheckBox()
        Me.Descripción = New System.Windows.Forms.CheckBox()
        Me.Marca = New System.Windows.Forms.CheckBox()
        Me.Rubro = New System.Windows.Forms.CheckBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.ConfigTicket.SuspendLayout()
        CType(Me.NEnvase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUnidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NDescripcion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NMarca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NRubro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ConfigTicket
        '
        Me.ConfigTicket.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ConfigTicket.Controls.Add(Me.NEnvase)
        Me.ConfigTicket.Controls.Add(Me.NUnidad)
        Me.ConfigTicket.Controls.Add(Me.NDescripcion)
        Me.ConfigTicket.Controls.Add(Me.NMarca)
        Me.ConfigTicket.Controls.Add(Me.NRubro)
        Me.ConfigTicket.Controls.Add(Me.Envase)
        Me.ConfigTicket.Controls.Add(Me.Unidad)
        Me.ConfigTicket.Controls.Add(Me.Descripción)
        Me.ConfigTicket.Controls.Add(Me.Marca)
        Me.ConfigTicket.Controls.Add(Me.Rubro)
        Me.ConfigTicket.Location = New System.Drawing.Point(30, 69)
        Me.ConfigTicket.Name = "ConfigTicket"
        Me.ConfigTicket.Size = New System.Drawing.Size(706, 76)
        Me.ConfigTicket.TabIndex = 287
        Me.ConfigTicket.TabStop = False
        Me.ConfigTicket.Text = "Configuración Impresión Ticket (Habilitación - Longitud)"
        '
        'NEnvase
        '
        Me.NEnvase.Location = New System.Drawing.Point(641, 29)
        Me.NEnvase.Name = "NEnvase"
        Me.NEnvase.Size = New System.Drawing.Size(40, 20)
        Me.NEnvase.TabIndex = 9
        Me.NEnvase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NUnidad
        '
        Me.NUnidad.Location = New System.Drawing.Point(512, 28)
        Me.NUnidad.Name = "NUnidad"
        Me.NUnidad.Size = New System.Drawing.Size(40, 20)
        Me.NUnidad.TabIndex = 8
        Me.NUnidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NDescripcion
        '
        Me.NDescripcion.Location = New System.Drawing.Point(364, 29)
        Me.NDescripcion.Name = "NDescripcion"
        Me.NDescripcion.Size = New System.Drawing.Size(40, 20)
        Me.NDescripcion.TabIndex = 7
        Me.NDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NMarca
        '
        Me.NMarca.Location = New System.Drawing.Point(200, 29)
        Me.NMarca.Name = "NMarca"
        Me.NMarca.Size = New System.Drawing.Size(40, 20)
        Me.NMarca.TabIndex = 6
        Me.NMarca.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NRubro
        '
        Me.NRubro.Location = New System.Drawing.Point(59, 29)
        Me.NRubro.Name = "NRubro"
        Me.NRubro.Size = New System.Drawing.Size(40, 20)
        Me.NRubro.TabIndex = 5
        Me.NRubro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Envase
        '
        Me.Envase.AutoSize = True
        Me.Envase.Location = New System.Drawing.Point(582, 31)
        Me.Envase.Name = "Envase"
        Me.Envase.Size = New System.Drawing.Size(62, 17)
        Me.Envase.TabIndex = 4
        Me.Envase.Text = "Envase"
        Me.Envase.UseVisualStyleBackColor = True
        '
        'Unidad
        '
        Me.Unidad.AutoSize = True
        Me.Unidad.Location = New System.Drawing.Point(453, 30)
        Me.Unidad.Name = "Unidad"
        Me.Unidad.Size = New System.Drawing.Size(60, 17)
        Me.Unidad.TabIndex = 3
        Me.Unidad.Text = "Unidad"
        Me.Unidad.UseVisualStyleBackColor = True
        '
        'Descripción
        '
        Me.Descripción.AutoSize = True
        Me.Descripción.Location = New System.Drawing.Point(284, 31)
        Me.Descripción.Name = "Descripción"
        Me.Descripción.Size = New System.Drawing.Size(82, 17)
        Me.Descripción.TabIndex = 2
        Me.Descripción.Text = "Descripción"
        Me.Descripción.UseVisualStyleBackColor = True
        '
        'Marca
        '
        Me.Marca.AutoSize = True
        Me.Marca.Location = New System.Drawing.Point(147, 31)
        Me.Marca.Name = "Marca"
        Me.Marca.Size = New System.Drawing.Size(56, 17)
        Me.Marca.TabIndex = 1
        Me.Marca.Text = "Marca"
        Me.Marca.UseVisualStyleBackColor = True
        '
        'Rubro
        '
        Me.Rubro.AutoSize = True
        Me.Rubro.Location = New System.Drawing.Point(8, 31)
        Me.Rubro.Name = "Rubro"
        Me.Rubro.Size = New System.Drawing.Size(55, 17)
        Me.Rubro.TabIndex = 0
        Me.Rubro.Text = "Rubro"
        Me.Rubro.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Image = My.Resources.Resources.exit2
        Me.cmdClose.Location = New System.Drawing.Point(314, 171)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(131, 44)
        Me.cmdClose.TabIndex = 288
        Me.cmdClose.Text = "&Salir"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Boton
        Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdbvIn
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade_D
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Inside
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet13.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bdGirar
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.HBDiagonal
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Sin_Forma
        Me.JrBtnNet13.Size = New System.Drawing.Size(763, 36)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.t3dRRight
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 289
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet13.Texto = "Configuración Impresión Ticket"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ShpNormal
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.upTransparent
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Boton
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.bdbvIn
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Fade_D
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Inside
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Normal
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 223)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bdGirar
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.HBDiagonal
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Sin_Forma
        Me.JrBtnNet14.Size = New System.Drawing.Size(763, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.t3dRRight
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 290
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ShpNormal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.upTransparent
        Me.JrBtnNet14.Value = False
        '
        'ConfiguracionTicket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(763, 264)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.ConfigTicket)
        Me.Name = "ConfiguracionTicket"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ConfiguracionTicket"
        Me.ConfigTicket.ResumeLayout(False)
        Me.ConfigTicket.PerformLayout()
        CType(Me.NEnvase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUnidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NDescripcion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NMarca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NRubro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ConfigTicket As System.Windows.Forms.GroupBox
    Friend WithEvents NEnvase As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUnidad As System.Windows.Forms.NumericUpDown
    Friend WithEvents NDescripcion As System.Windows.Forms.NumericUpDown
    Friend WithEvents NMarca As System.Windows.Forms.NumericUpDown
    Friend WithEvents NRubro As System.Windows.Forms.NumericUpDown
    Friend WithEvents Envase As System.Windows.Forms.CheckBox
    Friend WithEvents Unidad As System.Windows.Forms.CheckBox
    Friend WithEvents Descripción As System.Windows.Forms.CheckBox
    Friend WithEvents Marca As System.Windows.Forms.CheckBox
    Friend WithEvents Rubro As System.Windows.Forms.CheckBox
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
End Class
