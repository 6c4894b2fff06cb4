<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigTipoImpresora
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
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.ComboHasar = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet10 = New JRBtnNets.JRBtnNet()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MaximoCaracteres = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"", "TM2000AF - TM2000AF+", "TM2002AF, TM2002AF+", "TMU-220AF", "TMU950", "TM300AF", "TM T285F", "LX300 Y LX300F+", "FX880F"})
        Me.ComboBox1.Location = New System.Drawing.Point(227, 90)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(264, 21)
        Me.ComboBox1.TabIndex = 3
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(87, 156)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(133, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "Impresora Fiscal NCR :"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(87, 124)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(138, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Impresora Fiscal Hasar :"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(87, 91)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(140, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Impresora Fiscal Epson :"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ComboHasar
        '
        Me.ComboHasar.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboHasar.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboHasar.FormattingEnabled = True
        Me.ComboHasar.Items.AddRange(New Object() {"", "PJ-20F", "SMH/P-320F", "SMH/P-321F", "SMH/P-322F,330F,1120F", "PL-8F,PL-23F", "PL-1200F", "SMH/P-715F /SMH/P-441F", "SMH/PPR4F Y PR5F", "SMH/P-930F", "SMH/951F"})
        Me.ComboHasar.Location = New System.Drawing.Point(227, 121)
        Me.ComboHasar.Name = "ComboHasar"
        Me.ComboHasar.Size = New System.Drawing.Size(264, 21)
        Me.ComboHasar.TabIndex = 4
        '
        'ComboBox3
        '
        Me.ComboBox3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"", "NCR 2008", "NCR 3140 (En modo compatibilidad Hasar 715)", "NCR 3140 (En modo compatibilidad Hasar 615)", "NCR 3140 (En modo compatibilidad Epson)"})
        Me.ComboBox3.Location = New System.Drawing.Point(227, 152)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(264, 21)
        Me.ComboBox3.TabIndex = 5
        '
        'ComboBox4
        '
        Me.ComboBox4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"", "COM1", "COM2", "COM3", "COM4", "COM5"})
        Me.ComboBox4.Location = New System.Drawing.Point(144, 185)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(98, 21)
        Me.ComboBox4.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(94, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Puerto :"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(88, 218)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(301, 17)
        Me.RadioButton4.TabIndex = 8
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Impresora no Fiscal (Configurar en impresoras NO Fiscales)"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(258, 188)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Velocidad :"
        '
        'ComboBox5
        '
        Me.ComboBox5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"", "75", "110", "150", "300", "600", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "76800", "115200"})
        Me.ComboBox5.Location = New System.Drawing.Point(324, 185)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(98, 21)
        Me.ComboBox5.TabIndex = 10
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Básico
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Simple
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.sinColor
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.IF_NONE
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguna
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 439)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.sólido
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Diagonal
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Redondeado
        Me.JrBtnNet14.Size = New System.Drawing.Size(581, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.Levantado3D
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 124
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterCenter
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterCenter
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.sinOrientacion
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Indirecto
        Me.JrBtnNet14.Value = False
        '
        'JrBtnNet10
        '
        Me.JrBtnNet10.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Básico
        Me.JrBtnNet10.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BordeEsquinaMixto = True
        Me.JrBtnNet10.BotonBisel = CType(1, Short)
        Me.JrBtnNet10.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Simple
        Me.JrBtnNet10.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet10.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet10.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet10.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet10.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BotonGradiente = JRBtnNets.JRBtnNet.Fade.sinColor
        Me.JrBtnNet10.BotRedondeo = CType(0, Short)
        Me.JrBtnNet10.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet10.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.IF_NONE
        Me.JrBtnNet10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguna
        Me.JrBtnNet10.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet10.Name = "JrBtnNet10"
        Me.JrBtnNet10.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet10.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet10.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet10.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet10.ShapeAlto = CType(60, Short)
        Me.JrBtnNet10.ShapeAncho = CType(180, Short)
        Me.JrBtnNet10.ShapeBorde = CType(1, Short)
        Me.JrBtnNet10.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.sólido
        Me.JrBtnNet10.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Diagonal
        Me.JrBtnNet10.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Redondeado
        Me.JrBtnNet10.Size = New System.Drawing.Size(581, 36)
        Me.JrBtnNet10.T3D = JRBtnNets.JRBtnNet.TextConstants.Levantado3D
        Me.JrBtnNet10.T3DBisel = CType(10, Short)
        Me.JrBtnNet10.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet10.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet10.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet10.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.TabIndex = 125
        Me.JrBtnNet10.Text = "JrBtnNet10"
        Me.JrBtnNet10.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.CenterCenter
        Me.JrBtnNet10.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.CenterCenter
        Me.JrBtnNet10.Texto = "Configuración tipo de Impresora"
        Me.JrBtnNet10.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet10.TextoFadeX = CType(0, Short)
        Me.JrBtnNet10.TextoFadeY = CType(0, Short)
        Me.JrBtnNet10.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.sinOrientacion
        Me.JrBtnNet10.TextoOrwide = CType(0, Short)
        Me.JrBtnNet10.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Directo
        Me.JrBtnNet10.Value = False
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.exit2
        Me.Button2.Location = New System.Drawing.Point(220, 376)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(136, 53)
        Me.Button2.TabIndex = 127
        Me.Button2.Text = "Salir"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(216, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 20)
        Me.Label3.TabIndex = 128
        Me.Label3.Text = "Caja Nº"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Red
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(279, 249)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(269, 48)
        Me.Label4.TabIndex = 133
        Me.Label4.Text = "Para Factura Electrónica solicitar Módulo."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(88, 249)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(117, 17)
        Me.RadioButton5.TabIndex = 134
        Me.RadioButton5.Text = "Factura Electrónica"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(88, 280)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(89, 17)
        Me.RadioButton6.TabIndex = 135
        Me.RadioButton6.Text = "Sin Impresora"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(33, 333)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(454, 13)
        Me.Label5.TabIndex = 136
        Me.Label5.Text = "Cantidad de caracteres Máxima de descripción de producto en impresoras fiscales y " & _
            "ticketeras:"
        '
        'MaximoCaracteres
        '
        Me.MaximoCaracteres.Location = New System.Drawing.Point(488, 330)
        Me.MaximoCaracteres.Name = "MaximoCaracteres"
        Me.MaximoCaracteres.Size = New System.Drawing.Size(49, 20)
        Me.MaximoCaracteres.TabIndex = 137
        Me.MaximoCaracteres.Text = "20"
        Me.MaximoCaracteres.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ConfigTipoImpresora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 480)
        Me.Controls.Add(Me.MaximoCaracteres)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.RadioButton6)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.JrBtnNet10)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboHasar)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Name = "ConfigTipoImpresora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuración Impresora Fiscal"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents ComboHasar As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet10 As JRBtnNets.JRBtnNet
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MaximoCaracteres As System.Windows.Forms.TextBox
End Class
