<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguracionImpresora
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TicketeraUSB = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ImpresoraTickets = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Puerto = New System.Windows.Forms.ComboBox()
        Me.Combinado = New System.Windows.Forms.RadioButton()
        Me.Ticketera = New System.Windows.Forms.RadioButton()
        Me.PuertoUSB = New System.Windows.Forms.RadioButton()
        Me.PuertoSerie = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BotonTicket = New System.Windows.Forms.Button()
        Me.BotonPreforma = New System.Windows.Forms.Button()
        Me.FuenteLabel = New System.Windows.Forms.Label()
        Me.BotonFuente = New System.Windows.Forms.Button()
        Me.MC = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HojaPreimpresa = New System.Windows.Forms.CheckBox()
        Me.MediaHoja = New System.Windows.Forms.CheckBox()
        Me.Apaisada = New System.Windows.Forms.CheckBox()
        Me.MatrizPuntosTickets = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.MatrizPuntosInforme = New System.Windows.Forms.CheckBox()
        Me.Impresora = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.MC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TicketeraUSB)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ImpresoraTickets)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Puerto)
        Me.GroupBox1.Controls.Add(Me.Combinado)
        Me.GroupBox1.Controls.Add(Me.Ticketera)
        Me.GroupBox1.Controls.Add(Me.PuertoUSB)
        Me.GroupBox1.Controls.Add(Me.PuertoSerie)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(616, 210)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Impresora de Tickets y Facturas"
        '
        'TicketeraUSB
        '
        Me.TicketeraUSB.FormattingEnabled = True
        Me.TicketeraUSB.Location = New System.Drawing.Point(230, 174)
        Me.TicketeraUSB.Name = "TicketeraUSB"
        Me.TicketeraUSB.Size = New System.Drawing.Size(370, 21)
        Me.TicketeraUSB.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Ticketera o Comandera USB:"
        '
        'ImpresoraTickets
        '
        Me.ImpresoraTickets.FormattingEnabled = True
        Me.ImpresoraTickets.Location = New System.Drawing.Point(230, 147)
        Me.ImpresoraTickets.Name = "ImpresoraTickets"
        Me.ImpresoraTickets.Size = New System.Drawing.Size(370, 21)
        Me.ImpresoraTickets.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(178, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Impresora de Facturas y Documentos:"
        '
        'Puerto
        '
        Me.Puerto.FormattingEnabled = True
        Me.Puerto.Items.AddRange(New Object() {"COM1", "COM2", "COM3", "COM4", "COM5", "COM6", "COM7", "COM8"})
        Me.Puerto.Location = New System.Drawing.Point(230, 23)
        Me.Puerto.Name = "Puerto"
        Me.Puerto.Size = New System.Drawing.Size(90, 21)
        Me.Puerto.TabIndex = 1
        '
        'Combinado
        '
        Me.Combinado.AutoSize = True
        Me.Combinado.Location = New System.Drawing.Point(15, 115)
        Me.Combinado.Name = "Combinado"
        Me.Combinado.Size = New System.Drawing.Size(395, 17)
        Me.Combinado.TabIndex = 4
        Me.Combinado.Text = "4 - Combinada: Ticketera (Tickets) e Impresora común (Facturas A, B, C, X)"
        Me.Combinado.UseVisualStyleBackColor = True
        '
        'Ticketera
        '
        Me.Ticketera.AutoSize = True
        Me.Ticketera.Location = New System.Drawing.Point(15, 85)
        Me.Ticketera.Name = "Ticketera"
        Me.Ticketera.Size = New System.Drawing.Size(178, 17)
        Me.Ticketera.TabIndex = 3
        Me.Ticketera.Text = "3 - Ticketera o Comandera USB"
        Me.Ticketera.UseVisualStyleBackColor = True
        '
        'PuertoUSB
        '
        Me.PuertoUSB.AutoSize = True
        Me.PuertoUSB.Location = New System.Drawing.Point(15, 55)
        Me.PuertoUSB.Name = "PuertoUSB"
        Me.PuertoUSB.Size = New System.Drawing.Size(401, 17)
        Me.PuertoUSB.TabIndex = 2
        Me.PuertoUSB.Text = "2 - Impresora Chorro de tinta, Láser o Matriz de puntos (multipropósito)"
        Me.PuertoUSB.UseVisualStyleBackColor = True
        '
        'PuertoSerie
        '
        Me.PuertoSerie.AutoSize = True
        Me.PuertoSerie.Location = New System.Drawing.Point(15, 25)
        Me.PuertoSerie.Name = "PuertoSerie"
        Me.PuertoSerie.Size = New System.Drawing.Size(192, 17)
        Me.PuertoSerie.TabIndex = 0
        Me.PuertoSerie.Text = "1 - Impresora Serie en el puerto:"
        Me.PuertoSerie.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BotonTicket)
        Me.GroupBox2.Controls.Add(Me.BotonPreforma)
        Me.GroupBox2.Controls.Add(Me.FuenteLabel)
        Me.GroupBox2.Controls.Add(Me.BotonFuente)
        Me.GroupBox2.Controls.Add(Me.MC)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.HojaPreimpresa)
        Me.GroupBox2.Controls.Add(Me.MediaHoja)
        Me.GroupBox2.Controls.Add(Me.Apaisada)
        Me.GroupBox2.Controls.Add(Me.MatrizPuntosTickets)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 230)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(616, 130)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Opciones de Impresión"
        '
        'BotonTicket
        '
        Me.BotonTicket.Location = New System.Drawing.Point(470, 90)
        Me.BotonTicket.Name = "BotonTicket"
        Me.BotonTicket.Size = New System.Drawing.Size(130, 28)
        Me.BotonTicket.TabIndex = 9
        Me.BotonTicket.Text = "Configuración Ticket"
        Me.BotonTicket.UseVisualStyleBackColor = True
        '
        'BotonPreforma
        '
        Me.BotonPreforma.Location = New System.Drawing.Point(330, 90)
        Me.BotonPreforma.Name = "BotonPreforma"
        Me.BotonPreforma.Size = New System.Drawing.Size(130, 28)
        Me.BotonPreforma.TabIndex = 8
        Me.BotonPreforma.Text = "Configurar Preforma"
        Me.BotonPreforma.UseVisualStyleBackColor = True
        '
        'FuenteLabel
        '
        Me.FuenteLabel.AutoSize = True
        Me.FuenteLabel.Location = New System.Drawing.Point(470, 57)
        Me.FuenteLabel.Name = "FuenteLabel"
        Me.FuenteLabel.Size = New System.Drawing.Size(0, 13)
        Me.FuenteLabel.TabIndex = 7
        '
        'BotonFuente
        '
        Me.BotonFuente.Location = New System.Drawing.Point(330, 50)
        Me.BotonFuente.Name = "BotonFuente"
        Me.BotonFuente.Size = New System.Drawing.Size(130, 28)
        Me.BotonFuente.TabIndex = 6
        Me.BotonFuente.Text = "Tamaño Fuente"
        Me.BotonFuente.UseVisualStyleBackColor = True
        '
        'MC
        '
        Me.MC.Location = New System.Drawing.Point(550, 20)
        Me.MC.Name = "MC"
        Me.MC.Size = New System.Drawing.Size(50, 20)
        Me.MC.TabIndex = 5
        Me.MC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(330, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(197, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Caracteres adicionales en descripciones:"
        '
        'HojaPreimpresa
        '
        Me.HojaPreimpresa.AutoSize = True
        Me.HojaPreimpresa.Location = New System.Drawing.Point(15, 97)
        Me.HojaPreimpresa.Name = "HojaPreimpresa"
        Me.HojaPreimpresa.Size = New System.Drawing.Size(163, 17)
        Me.HojaPreimpresa.TabIndex = 3
        Me.HojaPreimpresa.Text = "Facturas en Hoja Preimpresa"
        Me.HojaPreimpresa.UseVisualStyleBackColor = True
        '
        'MediaHoja
        '
        Me.MediaHoja.AutoSize = True
        Me.MediaHoja.Location = New System.Drawing.Point(15, 72)
        Me.MediaHoja.Name = "MediaHoja"
        Me.MediaHoja.Size = New System.Drawing.Size(79, 17)
        Me.MediaHoja.TabIndex = 2
        Me.MediaHoja.Text = "Media Hoja"
        Me.MediaHoja.UseVisualStyleBackColor = True
        '
        'Apaisada
        '
        Me.Apaisada.AutoSize = True
        Me.Apaisada.Location = New System.Drawing.Point(15, 47)
        Me.Apaisada.Name = "Apaisada"
        Me.Apaisada.Size = New System.Drawing.Size(94, 17)
        Me.Apaisada.TabIndex = 1
        Me.Apaisada.Text = "Hoja Apaisada"
        Me.Apaisada.UseVisualStyleBackColor = True
        '
        'MatrizPuntosTickets
        '
        Me.MatrizPuntosTickets.AutoSize = True
        Me.MatrizPuntosTickets.Location = New System.Drawing.Point(15, 22)
        Me.MatrizPuntosTickets.Name = "MatrizPuntosTickets"
        Me.MatrizPuntosTickets.Size = New System.Drawing.Size(272, 17)
        Me.MatrizPuntosTickets.TabIndex = 0
        Me.MatrizPuntosTickets.Text = "Tickets y Facturas en impresora de Matriz de puntos"
        Me.MatrizPuntosTickets.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.MatrizPuntosInforme)
        Me.GroupBox3.Controls.Add(Me.Impresora)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 368)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(616, 80)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Impresora de Informes"
        '
        'MatrizPuntosInforme
        '
        Me.MatrizPuntosInforme.AutoSize = True
        Me.MatrizPuntosInforme.Location = New System.Drawing.Point(15, 52)
        Me.MatrizPuntosInforme.Name = "MatrizPuntosInforme"
        Me.MatrizPuntosInforme.Size = New System.Drawing.Size(231, 17)
        Me.MatrizPuntosInforme.TabIndex = 2
        Me.MatrizPuntosInforme.Text = "Informes en impresora de Matriz de puntos"
        Me.MatrizPuntosInforme.UseVisualStyleBackColor = True
        '
        'Impresora
        '
        Me.Impresora.FormattingEnabled = True
        Me.Impresora.Location = New System.Drawing.Point(230, 22)
        Me.Impresora.Name = "Impresora"
        Me.Impresora.Size = New System.Drawing.Size(370, 21)
        Me.Impresora.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Impresora de Informes:"
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Image = My.Resources.Resources.exit2
        Me.cmdClose.Location = New System.Drawing.Point(254, 458)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(131, 44)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "&Salir"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'ConfiguracionImpresora
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 514)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConfiguracionImpresora"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuración Impresoras No Fiscales"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.MC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TicketeraUSB As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImpresoraTickets As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Puerto As System.Windows.Forms.ComboBox
    Friend WithEvents Combinado As System.Windows.Forms.RadioButton
    Friend WithEvents Ticketera As System.Windows.Forms.RadioButton
    Friend WithEvents PuertoUSB As System.Windows.Forms.RadioButton
    Friend WithEvents PuertoSerie As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BotonTicket As System.Windows.Forms.Button
    Friend WithEvents BotonPreforma As System.Windows.Forms.Button
    Friend WithEvents FuenteLabel As System.Windows.Forms.Label
    Friend WithEvents BotonFuente As System.Windows.Forms.Button
    Friend WithEvents MC As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents HojaPreimpresa As System.Windows.Forms.CheckBox
    Friend WithEvents MediaHoja As System.Windows.Forms.CheckBox
    Friend WithEvents Apaisada As System.Windows.Forms.CheckBox
    Friend WithEvents MatrizPuntosTickets As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents MatrizPuntosInforme As System.Windows.Forms.CheckBox
    Friend WithEvents Impresora As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
End Class
