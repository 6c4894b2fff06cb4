Partial Class ABMProveedores
	Inherits System.Windows.Forms.Form
	
'NOTE: The following procedure is required by the Windows Form Designer
'It can be modified using the Windows Form Designer.
'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ABMProveedores))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Command5 = New System.Windows.Forms.Button
		Me.Command4 = New System.Windows.Forms.Button
		Me.Command3 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.txtFields101 = New System.Windows.Forms.TextBox
		Me.picButtons = New System.Windows.Forms.Panel
		Me.cmdModif = New System.Windows.Forms.Button
		Me.cmdClose = New System.Windows.Forms.Button
		Me.cmdRefresh = New System.Windows.Forms.Button
		Me.cmdDelete = New System.Windows.Forms.Button
		Me.cmdUpdate = New System.Windows.Forms.Button
		Me.cmdAdd = New System.Windows.Forms.Button
		Me.txtFields10 = New System.Windows.Forms.TextBox
		Me.txtFields9 = New System.Windows.Forms.TextBox
		Me.txtFields8 = New System.Windows.Forms.TextBox
		Me.txtFields7 = New System.Windows.Forms.TextBox
		Me.txtFields6 = New System.Windows.Forms.TextBox
		Me.txtFields5 = New System.Windows.Forms.TextBox
		Me.txtFields4 = New System.Windows.Forms.TextBox
		Me.txtFields3 = New System.Windows.Forms.TextBox
		Me.txtFields2 = New System.Windows.Forms.TextBox
		Me.txtFields1 = New System.Windows.Forms.TextBox
		Me.txtFields0 = New System.Windows.Forms.TextBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.lblLabels25 = New System.Windows.Forms.Label
		Me.lblLabels10 = New System.Windows.Forms.Label
		Me.lblLabels9 = New System.Windows.Forms.Label
		Me.lblLabels8 = New System.Windows.Forms.Label
		Me.lblLabels7 = New System.Windows.Forms.Label
		Me.lblLabels6 = New System.Windows.Forms.Label
		Me.lblLabels5 = New System.Windows.Forms.Label
		Me.lblLabels4 = New System.Windows.Forms.Label
		Me.lblLabels3 = New System.Windows.Forms.Label
		Me.lblLabels2 = New System.Windows.Forms.Label
		Me.lblLabels1 = New System.Windows.Forms.Label
		Me.lblLabels0 = New System.Windows.Forms.Label
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.JrBtnNet13 = New JRBtnNets.JRBtnNet
		Me.JrBtnNet14 = New JRBtnNets.JRBtnNet
		Me.JrBtnNet7 = New JRBtnNets.JRBtnNet
		Me.TextBox2 = New System.Windows.Forms.TextBox
		Me.TextBox3 = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.TextBox4 = New System.Windows.Forms.TextBox
		Me.cmdPago = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.Button1 = New System.Windows.Forms.Button
		Me.PictureBox2 = New System.Windows.Forms.PictureBox
		Me.ComboDoc = New System.Windows.Forms.ComboBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.NroCopias = New System.Windows.Forms.NumericUpDown
		Me.Comprobante = New System.Windows.Forms.CheckBox
		Me.GroupBox14 = New System.Windows.Forms.GroupBox
		Me.TipoPago = New System.Windows.Forms.ComboBox
		Me.Borrar = New System.Windows.Forms.Button
		Me.Nota = New System.Windows.Forms.RichTextBox
		Me.ImprimirFacturaA = New System.Drawing.Printing.PrintDocument
		Me.ImprimirTicket = New System.Drawing.Printing.PrintDocument
		Me.ImprimirFacturaBCX = New System.Drawing.Printing.PrintDocument
		Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
		Me.Label5 = New System.Windows.Forms.Label
		Me.picButtons.SuspendLayout()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NroCopias, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox14.SuspendLayout()
		Me.SuspendLayout()
		'
		'Command5
		'
		Me.Command5.BackColor = System.Drawing.SystemColors.Control
		Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command5.Enabled = False
		Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command5.Location = New System.Drawing.Point(366, 268)
		Me.Command5.Name = "Command5"
		Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command5.Size = New System.Drawing.Size(35, 21)
		Me.Command5.TabIndex = 19
		Me.Command5.Text = "(F8)"
		Me.Command5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Command5.UseVisualStyleBackColor = False
		'
		'Command4
		'
		Me.Command4.BackColor = System.Drawing.SystemColors.Control
		Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command4.Enabled = False
		Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command4.Location = New System.Drawing.Point(366, 226)
		Me.Command4.Name = "Command4"
		Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command4.Size = New System.Drawing.Size(35, 21)
		Me.Command4.TabIndex = 18
		Me.Command4.Text = "(F8)"
		Me.Command4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Command4.UseVisualStyleBackColor = False
		'
		'Command3
		'
		Me.Command3.BackColor = System.Drawing.SystemColors.Control
		Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command3.Enabled = False
		Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command3.Location = New System.Drawing.Point(366, 162)
		Me.Command3.Name = "Command3"
		Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command3.Size = New System.Drawing.Size(35, 21)
		Me.Command3.TabIndex = 16
		Me.Command3.Text = "(F8)"
		Me.Command3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Command3.UseVisualStyleBackColor = False
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Enabled = False
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(366, 184)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(35, 21)
		Me.Command1.TabIndex = 17
		Me.Command1.Text = "(F8)"
		Me.Command1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(286, 43)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(35, 21)
		Me.Command2.TabIndex = 1
		Me.Command2.Text = "(F8)"
		Me.Command2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Command2.UseVisualStyleBackColor = False
		'
		'txtFields101
		'
		Me.txtFields101.AcceptsReturn = True
		Me.txtFields101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields101.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields101.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields101.Location = New System.Drawing.Point(136, 43)
		Me.txtFields101.MaxLength = 0
		Me.txtFields101.Name = "txtFields101"
		Me.txtFields101.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields101.Size = New System.Drawing.Size(147, 20)
		Me.txtFields101.TabIndex = 0
		Me.txtFields101.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'picButtons
		'
		Me.picButtons.BackColor = System.Drawing.SystemColors.Control
		Me.picButtons.Controls.Add(Me.cmdModif)
		Me.picButtons.Controls.Add(Me.cmdClose)
		Me.picButtons.Controls.Add(Me.cmdRefresh)
		Me.picButtons.Controls.Add(Me.cmdDelete)
		Me.picButtons.Controls.Add(Me.cmdUpdate)
		Me.picButtons.Controls.Add(Me.cmdAdd)
		Me.picButtons.Cursor = System.Windows.Forms.Cursors.Default
		Me.picButtons.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.picButtons.ForeColor = System.Drawing.SystemColors.WindowText
		Me.picButtons.Location = New System.Drawing.Point(0, 526)
		Me.picButtons.Name = "picButtons"
		Me.picButtons.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.picButtons.Size = New System.Drawing.Size(750, 45)
		Me.picButtons.TabIndex = 22
		Me.picButtons.TabStop = True
		'
		'cmdModif
		'
		Me.cmdModif.BackColor = System.Drawing.SystemColors.Control
		Me.cmdModif.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdModif.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdModif.Image = My.Resources.Resources.gtk_edit2
		Me.cmdModif.Location = New System.Drawing.Point(108, 0)
		Me.cmdModif.Name = "cmdModif"
		Me.cmdModif.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdModif.Size = New System.Drawing.Size(100, 44)
		Me.cmdModif.TabIndex = 21
		Me.cmdModif.Text = "&Modificar"
		Me.cmdModif.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdModif.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.cmdModif.UseVisualStyleBackColor = False
		'
		'cmdClose
		'
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Image = My.Resources.Resources.exit2
		Me.cmdClose.Location = New System.Drawing.Point(508, 0)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(100, 44)
		Me.cmdClose.TabIndex = 15
		Me.cmdClose.Text = "&Salir"
		Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.cmdClose.UseVisualStyleBackColor = False
		'
		'cmdRefresh
		'
		Me.cmdRefresh.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRefresh.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRefresh.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRefresh.Image = My.Resources.Resources.close2
		Me.cmdRefresh.Location = New System.Drawing.Point(408, 0)
		Me.cmdRefresh.Name = "cmdRefresh"
		Me.cmdRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRefresh.Size = New System.Drawing.Size(100, 44)
		Me.cmdRefresh.TabIndex = 14
		Me.cmdRefresh.Text = "&Cancelar"
		Me.cmdRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.cmdRefresh.UseVisualStyleBackColor = False
		Me.cmdRefresh.Visible = False
		'
		'cmdDelete
		'
		Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDelete.Image = My.Resources.Resources.document_delete_win7_hot2
		Me.cmdDelete.Location = New System.Drawing.Point(208, 0)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDelete.Size = New System.Drawing.Size(100, 44)
		Me.cmdDelete.TabIndex = 22
		Me.cmdDelete.Text = "&Eliminar"
		Me.cmdDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.cmdDelete.UseVisualStyleBackColor = False
		'
		'cmdUpdate
		'
		Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.cmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdUpdate.Image = My.Resources.Resources.aceptar2
		Me.cmdUpdate.Location = New System.Drawing.Point(308, 0)
		Me.cmdUpdate.Name = "cmdUpdate"
		Me.cmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdUpdate.Size = New System.Drawing.Size(100, 44)
		Me.cmdUpdate.TabIndex = 13
		Me.cmdUpdate.Text = "&Aceptar"
		Me.cmdUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.cmdUpdate.UseVisualStyleBackColor = False
		Me.cmdUpdate.Visible = False
		'
		'cmdAdd
		'
		Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAdd.Image = My.Resources.Resources.new_file2
		Me.cmdAdd.Location = New System.Drawing.Point(8, 0)
		Me.cmdAdd.Name = "cmdAdd"
		Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAdd.Size = New System.Drawing.Size(100, 44)
		Me.cmdAdd.TabIndex = 20
		Me.cmdAdd.Text = "&Agregar"
		Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.cmdAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.cmdAdd.UseVisualStyleBackColor = False
		'
		'txtFields10
		'
		Me.txtFields10.AcceptsReturn = True
		Me.txtFields10.BackColor = System.Drawing.SystemColors.Window
		Me.txtFields10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields10.Location = New System.Drawing.Point(136, 335)
		Me.txtFields10.MaxLength = 0
		Me.txtFields10.Name = "txtFields10"
		Me.txtFields10.ReadOnly = True
		Me.txtFields10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields10.Size = New System.Drawing.Size(225, 20)
		Me.txtFields10.TabIndex = 12
		'
		'txtFields9
		'
		Me.txtFields9.AcceptsReturn = True
		Me.txtFields9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields9.Location = New System.Drawing.Point(136, 268)
		Me.txtFields9.MaxLength = 0
		Me.txtFields9.Name = "txtFields9"
		Me.txtFields9.ReadOnly = True
		Me.txtFields9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields9.Size = New System.Drawing.Size(41, 20)
		Me.txtFields9.TabIndex = 10
		'
		'txtFields8
		'
		Me.txtFields8.AcceptsReturn = True
		Me.txtFields8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields8.Location = New System.Drawing.Point(136, 247)
		Me.txtFields8.MaxLength = 0
		Me.txtFields8.Name = "txtFields8"
		Me.txtFields8.ReadOnly = True
		Me.txtFields8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields8.Size = New System.Drawing.Size(225, 20)
		Me.txtFields8.TabIndex = 9
		'
		'txtFields7
		'
		Me.txtFields7.AcceptsReturn = True
		Me.txtFields7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields7.Location = New System.Drawing.Point(136, 225)
		Me.txtFields7.MaxLength = 0
		Me.txtFields7.Name = "txtFields7"
		Me.txtFields7.ReadOnly = True
		Me.txtFields7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields7.Size = New System.Drawing.Size(41, 20)
		Me.txtFields7.TabIndex = 8
		'
		'txtFields6
		'
		Me.txtFields6.AcceptsReturn = True
		Me.txtFields6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields6.Location = New System.Drawing.Point(136, 204)
		Me.txtFields6.MaxLength = 0
		Me.txtFields6.Name = "txtFields6"
		Me.txtFields6.ReadOnly = True
		Me.txtFields6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields6.Size = New System.Drawing.Size(225, 20)
		Me.txtFields6.TabIndex = 7
		'
		'txtFields5
		'
		Me.txtFields5.AcceptsReturn = True
		Me.txtFields5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields5.Location = New System.Drawing.Point(136, 183)
		Me.txtFields5.MaxLength = 0
		Me.txtFields5.Name = "txtFields5"
		Me.txtFields5.ReadOnly = True
		Me.txtFields5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields5.Size = New System.Drawing.Size(225, 20)
		Me.txtFields5.TabIndex = 6
		'
		'txtFields4
		'
		Me.txtFields4.AcceptsReturn = True
		Me.txtFields4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields4.Location = New System.Drawing.Point(136, 161)
		Me.txtFields4.MaxLength = 0
		Me.txtFields4.Name = "txtFields4"
		Me.txtFields4.ReadOnly = True
		Me.txtFields4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields4.Size = New System.Drawing.Size(225, 20)
		Me.txtFields4.TabIndex = 5
		'
		'txtFields3
		'
		Me.txtFields3.AcceptsReturn = True
		Me.txtFields3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields3.Location = New System.Drawing.Point(136, 140)
		Me.txtFields3.MaxLength = 0
		Me.txtFields3.Name = "txtFields3"
		Me.txtFields3.ReadOnly = True
		Me.txtFields3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields3.Size = New System.Drawing.Size(225, 20)
		Me.txtFields3.TabIndex = 4
		'
		'txtFields2
		'
		Me.txtFields2.AcceptsReturn = True
		Me.txtFields2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields2.Location = New System.Drawing.Point(136, 119)
		Me.txtFields2.MaxLength = 0
		Me.txtFields2.Name = "txtFields2"
		Me.txtFields2.ReadOnly = True
		Me.txtFields2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields2.Size = New System.Drawing.Size(225, 20)
		Me.txtFields2.TabIndex = 3
		'
		'txtFields1
		'
		Me.txtFields1.AcceptsReturn = True
		Me.txtFields1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields1.Location = New System.Drawing.Point(136, 97)
		Me.txtFields1.MaxLength = 0
		Me.txtFields1.Name = "txtFields1"
		Me.txtFields1.ReadOnly = True
		Me.txtFields1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields1.Size = New System.Drawing.Size(225, 20)
		Me.txtFields1.TabIndex = 2
		'
		'txtFields0
		'
		Me.txtFields0.AcceptsReturn = True
		Me.txtFields0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txtFields0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFields0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFields0.Location = New System.Drawing.Point(136, 76)
		Me.txtFields0.MaxLength = 0
		Me.txtFields0.Name = "txtFields0"
		Me.txtFields0.ReadOnly = True
		Me.txtFields0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFields0.Size = New System.Drawing.Size(225, 20)
		Me.txtFields0.TabIndex = 1
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(180, 268)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(181, 19)
		Me.Label11.TabIndex = 33
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(180, 225)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(181, 19)
		Me.Label10.TabIndex = 32
		'
		'lblLabels25
		'
		Me.lblLabels25.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels25.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels25.Location = New System.Drawing.Point(10, 43)
		Me.lblLabels25.Name = "lblLabels25"
		Me.lblLabels25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels25.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels25.TabIndex = 31
		Me.lblLabels25.Text = "Buscar Código:"
		'
		'lblLabels10
		'
		Me.lblLabels10.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels10.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels10.Location = New System.Drawing.Point(8, 335)
		Me.lblLabels10.Name = "lblLabels10"
		Me.lblLabels10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels10.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels10.TabIndex = 20
		Me.lblLabels10.Text = "Observaciones:"
		'
		'lblLabels9
		'
		Me.lblLabels9.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels9.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels9.Location = New System.Drawing.Point(8, 268)
		Me.lblLabels9.Name = "lblLabels9"
		Me.lblLabels9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels9.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels9.TabIndex = 18
		Me.lblLabels9.Text = "Cód Rubro Provisto:"
		'
		'lblLabels8
		'
		Me.lblLabels8.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels8.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels8.Location = New System.Drawing.Point(8, 247)
		Me.lblLabels8.Name = "lblLabels8"
		Me.lblLabels8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels8.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels8.TabIndex = 16
		Me.lblLabels8.Text = "Nro de CUIT:"
		'
		'lblLabels7
		'
		Me.lblLabels7.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels7.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels7.Location = New System.Drawing.Point(8, 225)
		Me.lblLabels7.Name = "lblLabels7"
		Me.lblLabels7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels7.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels7.TabIndex = 14
		Me.lblLabels7.Text = "Cond IVA:"
		'
		'lblLabels6
		'
		Me.lblLabels6.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels6.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels6.Location = New System.Drawing.Point(8, 204)
		Me.lblLabels6.Name = "lblLabels6"
		Me.lblLabels6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels6.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels6.TabIndex = 12
		Me.lblLabels6.Text = "Teléfono:"
		'
		'lblLabels5
		'
		Me.lblLabels5.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels5.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels5.Location = New System.Drawing.Point(8, 183)
		Me.lblLabels5.Name = "lblLabels5"
		Me.lblLabels5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels5.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels5.TabIndex = 10
		Me.lblLabels5.Text = "Provincia:"
		'
		'lblLabels4
		'
		Me.lblLabels4.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels4.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels4.Location = New System.Drawing.Point(8, 161)
		Me.lblLabels4.Name = "lblLabels4"
		Me.lblLabels4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels4.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels4.TabIndex = 8
		Me.lblLabels4.Text = "Localidad:"
		'
		'lblLabels3
		'
		Me.lblLabels3.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels3.Location = New System.Drawing.Point(8, 140)
		Me.lblLabels3.Name = "lblLabels3"
		Me.lblLabels3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels3.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels3.TabIndex = 6
		Me.lblLabels3.Text = "Domicilio:"
		'
		'lblLabels2
		'
		Me.lblLabels2.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels2.Location = New System.Drawing.Point(8, 119)
		Me.lblLabels2.Name = "lblLabels2"
		Me.lblLabels2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels2.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels2.TabIndex = 4
		Me.lblLabels2.Text = "Nombre Contacto:"
		'
		'lblLabels1
		'
		Me.lblLabels1.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels1.Location = New System.Drawing.Point(8, 97)
		Me.lblLabels1.Name = "lblLabels1"
		Me.lblLabels1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels1.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels1.TabIndex = 2
		Me.lblLabels1.Text = "Denominación:"
		'
		'lblLabels0
		'
		Me.lblLabels0.BackColor = System.Drawing.SystemColors.Control
		Me.lblLabels0.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLabels0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLabels0.Location = New System.Drawing.Point(8, 76)
		Me.lblLabels0.Name = "lblLabels0"
		Me.lblLabels0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLabels0.Size = New System.Drawing.Size(121, 17)
		Me.lblLabels0.TabIndex = 0
		Me.lblLabels0.Text = "Código:"
		'
		'TextBox1
		'
		Me.TextBox1.AcceptsReturn = True
		Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox1.Location = New System.Drawing.Point(136, 312)
		Me.TextBox1.MaxLength = 0
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.ReadOnly = True
		Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox1.Size = New System.Drawing.Size(225, 20)
		Me.TextBox1.TabIndex = 11
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 312)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(121, 17)
		Me.Label1.TabIndex = 80
		Me.Label1.Text = "Email:"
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
		Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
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
		Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
		Me.JrBtnNet13.ShapeAlignX = CType(2, JRBtnNets.JRBtnNet.ShapeXConstants)
		Me.JrBtnNet13.ShapeAlignY = CType(2, JRBtnNets.JRBtnNet.ShapeYConstants)
		Me.JrBtnNet13.ShapeAlto = CType(60, Short)
		Me.JrBtnNet13.ShapeAncho = CType(180, Short)
		Me.JrBtnNet13.ShapeBorde = CType(1, Short)
		Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet13.ShapeBordeTipo = CType(0, JRBtnNets.JRBtnNet.BordeTipo)
		Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet13.ShapeHatchTipo = CType(6, JRBtnNets.JRBtnNet.HatchTipo)
		Me.JrBtnNet13.ShapeTipo = CType(0, JRBtnNets.JRBtnNet.ShapeTipoConstants)
		Me.JrBtnNet13.Size = New System.Drawing.Size(750, 36)
		Me.JrBtnNet13.T3D = CType(7, JRBtnNets.JRBtnNet.TextConstants)
		Me.JrBtnNet13.T3DBisel = CType(10, Short)
		Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
		Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
		Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
		Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
		Me.JrBtnNet13.TabIndex = 108
		Me.JrBtnNet13.Text = "JrBtnNet13"
		Me.JrBtnNet13.TextAlignX = CType(2, JRBtnNets.JRBtnNet.TextXConstants)
		Me.JrBtnNet13.TextAlignY = CType(2, JRBtnNets.JRBtnNet.TextYConstants)
		Me.JrBtnNet13.Texto = "ABM Proveedores"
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
		Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.BotonGradiente = CType(3, JRBtnNets.JRBtnNet.Fade)
		Me.JrBtnNet14.BotRedondeo = CType(0, Short)
		Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.JrBtnNet14.DrawFocus = CType(0, JRBtnNets.JRBtnNet.DrawFocusConst)
		Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet14.Función = CType(0, JRBtnNets.JRBtnNet.FuncConstants)
		Me.JrBtnNet14.Location = New System.Drawing.Point(0, 571)
		Me.JrBtnNet14.Name = "JrBtnNet14"
		Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
		Me.JrBtnNet14.ShapeAlignX = CType(2, JRBtnNets.JRBtnNet.ShapeXConstants)
		Me.JrBtnNet14.ShapeAlignY = CType(2, JRBtnNets.JRBtnNet.ShapeYConstants)
		Me.JrBtnNet14.ShapeAlto = CType(60, Short)
		Me.JrBtnNet14.ShapeAncho = CType(180, Short)
		Me.JrBtnNet14.ShapeBorde = CType(1, Short)
		Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet14.ShapeBordeTipo = CType(0, JRBtnNets.JRBtnNet.BordeTipo)
		Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet14.ShapeHatchTipo = CType(6, JRBtnNets.JRBtnNet.HatchTipo)
		Me.JrBtnNet14.ShapeTipo = CType(0, JRBtnNets.JRBtnNet.ShapeTipoConstants)
		Me.JrBtnNet14.Size = New System.Drawing.Size(750, 41)
		Me.JrBtnNet14.T3D = CType(7, JRBtnNets.JRBtnNet.TextConstants)
		Me.JrBtnNet14.T3DBisel = CType(10, Short)
		Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
		Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
		Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
		Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
		Me.JrBtnNet14.TabIndex = 113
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
		'JrBtnNet7
		'
		Me.JrBtnNet7.Apariencia = CType(0, JRBtnNets.JRBtnNet.AparienciaConstants)
		Me.JrBtnNet7.BackColor = System.Drawing.SystemColors.Control
		Me.JrBtnNet7.BordeEsquinaMixto = True
		Me.JrBtnNet7.BotonBisel = CType(1, Short)
		Me.JrBtnNet7.BotonBorde = CType(0, JRBtnNets.JRBtnNet.BorderConstants)
		Me.JrBtnNet7.BotonBordeBisel = CType(0, Short)
		Me.JrBtnNet7.BotonBordeMeseta = CType(0, Short)
		Me.JrBtnNet7.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.JrBtnNet7.BotonColor2 = System.Drawing.Color.White
		Me.JrBtnNet7.BotonColor3 = System.Drawing.SystemColors.Control
		Me.JrBtnNet7.BotonColorFondo = System.Drawing.SystemColors.Control
		Me.JrBtnNet7.BotonGradiente = CType(4, JRBtnNets.JRBtnNet.Fade)
		Me.JrBtnNet7.BotRedondeo = CType(0, Short)
		Me.JrBtnNet7.DrawFocus = CType(0, JRBtnNets.JRBtnNet.DrawFocusConst)
		Me.JrBtnNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet7.Función = CType(0, JRBtnNets.JRBtnNet.FuncConstants)
		Me.JrBtnNet7.Location = New System.Drawing.Point(321, 31)
		Me.JrBtnNet7.Name = "JrBtnNet7"
		Me.JrBtnNet7.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.JrBtnNet7.SelectGrupo = CType(0, Byte)
		Me.JrBtnNet7.ShapeAlignX = CType(2, JRBtnNets.JRBtnNet.ShapeXConstants)
		Me.JrBtnNet7.ShapeAlignY = CType(2, JRBtnNets.JRBtnNet.ShapeYConstants)
		Me.JrBtnNet7.ShapeAlto = CType(60, Short)
		Me.JrBtnNet7.ShapeAncho = CType(180, Short)
		Me.JrBtnNet7.ShapeBorde = CType(1, Short)
		Me.JrBtnNet7.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet7.ShapeBordeTipo = CType(0, JRBtnNets.JRBtnNet.BordeTipo)
		Me.JrBtnNet7.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.JrBtnNet7.ShapeHatchTipo = CType(6, JRBtnNets.JRBtnNet.HatchTipo)
		Me.JrBtnNet7.ShapeTipo = CType(0, JRBtnNets.JRBtnNet.ShapeTipoConstants)
		Me.JrBtnNet7.Size = New System.Drawing.Size(165, 36)
		Me.JrBtnNet7.T3D = CType(7, JRBtnNets.JRBtnNet.TextConstants)
		Me.JrBtnNet7.T3DBisel = CType(10, Short)
		Me.JrBtnNet7.T3DColorBisel = System.Drawing.Color.White
		Me.JrBtnNet7.T3DProfSombra = CType(7, Short)
		Me.JrBtnNet7.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.JrBtnNet7.T3DSombraColor2 = System.Drawing.SystemColors.Control
		Me.JrBtnNet7.TabIndex = 114
		Me.JrBtnNet7.Text = "JrBtnNet7"
		Me.JrBtnNet7.TextAlignX = CType(2, JRBtnNets.JRBtnNet.TextXConstants)
		Me.JrBtnNet7.TextAlignY = CType(2, JRBtnNets.JRBtnNet.TextYConstants)
		Me.JrBtnNet7.Texto = "(Enter,Esc,F12)"
		Me.JrBtnNet7.TextoColor = System.Drawing.Color.White
		Me.JrBtnNet7.TextoFadeX = CType(0, Short)
		Me.JrBtnNet7.TextoFadeY = CType(0, Short)
		Me.JrBtnNet7.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.JrBtnNet7.TextoOrientado = CType(0, JRBtnNets.JRBtnNet.TextoOrientacion)
		Me.JrBtnNet7.TextoOrwide = CType(0, Short)
		Me.JrBtnNet7.UpDownEfect = CType(2, JRBtnNets.JRBtnNet.UpDownConstants)
		Me.JrBtnNet7.Value = False
		'
		'TextBox2
		'
		Me.TextBox2.AcceptsReturn = True
		Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox2.Enabled = False
		Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextBox2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox2.Location = New System.Drawing.Point(241, 290)
		Me.TextBox2.MaxLength = 0
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.ReadOnly = True
		Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox2.Size = New System.Drawing.Size(160, 20)
		Me.TextBox2.TabIndex = 118
		'
		'TextBox3
		'
		Me.TextBox3.AcceptsReturn = True
		Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox3.Enabled = False
		Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextBox3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox3.Location = New System.Drawing.Point(136, 290)
		Me.TextBox3.MaxLength = 0
		Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.ReadOnly = True
		Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox3.Size = New System.Drawing.Size(99, 20)
		Me.TextBox3.TabIndex = 116
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 290)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(121, 17)
		Me.Label2.TabIndex = 117
		Me.Label2.Text = "Saldo / Fecha:"
		'
		'TextBox4
		'
		Me.TextBox4.AcceptsReturn = True
		Me.TextBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox4.Location = New System.Drawing.Point(138, 452)
		Me.TextBox4.MaxLength = 0
		Me.TextBox4.Name = "TextBox4"
		Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox4.Size = New System.Drawing.Size(89, 20)
		Me.TextBox4.TabIndex = 120
		Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.TextBox4.Visible = False
		'
		'cmdPago
		'
		Me.cmdPago.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cmdPago.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPago.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPago.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPago.Image = My.Resources.Resources.coins2
		Me.cmdPago.Location = New System.Drawing.Point(13, 437)
		Me.cmdPago.Name = "cmdPago"
		Me.cmdPago.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPago.Size = New System.Drawing.Size(120, 48)
		Me.cmdPago.TabIndex = 119
		Me.cmdPago.Text = "&Pagar Deudas"
		Me.cmdPago.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.cmdPago.UseVisualStyleBackColor = False
		'
		'Label3
		'
		Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(76, 455)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(58, 17)
		Me.Label3.TabIndex = 121
		Me.Label3.Text = "Pago :"
		'
		'Button1
		'
		Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Button1.BackColor = System.Drawing.SystemColors.Control
		Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button1.Image = My.Resources.Resources.preview2
		Me.Button1.Location = New System.Drawing.Point(519, 312)
		Me.Button1.Name = "Button1"
		Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Button1.Size = New System.Drawing.Size(120, 48)
		Me.Button1.TabIndex = 122
		Me.Button1.Text = "&Ver Pagos"
		Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.Button1.UseVisualStyleBackColor = False
		'
		'PictureBox2
		'
		Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
		Me.PictureBox2.Location = New System.Drawing.Point(476, 77)
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.Size = New System.Drawing.Size(69, 62)
		Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox2.TabIndex = 123
		Me.PictureBox2.TabStop = False
		'
		'ComboDoc
		'
		Me.ComboDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.ComboDoc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
		Me.ComboDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComboDoc.FormattingEnabled = True
		Me.ComboDoc.Location = New System.Drawing.Point(138, 404)
		Me.ComboDoc.Name = "ComboDoc"
		Me.ComboDoc.Size = New System.Drawing.Size(296, 21)
		Me.ComboDoc.TabIndex = 199
		'
		'Label14
		'
		Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label14.AutoSize = True
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.Location = New System.Drawing.Point(337, 380)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(53, 13)
		Me.Label14.TabIndex = 198
		Me.Label14.Text = "Copias :"
		'
		'NroCopias
		'
		Me.NroCopias.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.NroCopias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NroCopias.Location = New System.Drawing.Point(396, 377)
		Me.NroCopias.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
		Me.NroCopias.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.NroCopias.Name = "NroCopias"
		Me.NroCopias.Size = New System.Drawing.Size(38, 20)
		Me.NroCopias.TabIndex = 197
		Me.NroCopias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.NroCopias.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'Comprobante
		'
		Me.Comprobante.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Comprobante.AutoSize = True
		Me.Comprobante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Comprobante.Location = New System.Drawing.Point(138, 379)
		Me.Comprobante.Name = "Comprobante"
		Me.Comprobante.Size = New System.Drawing.Size(173, 17)
		Me.Comprobante.TabIndex = 196
		Me.Comprobante.Text = "Imprimir Comprobante (F1)"
		Me.Comprobante.UseVisualStyleBackColor = True
		'
		'GroupBox14
		'
		Me.GroupBox14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.GroupBox14.Controls.Add(Me.TipoPago)
		Me.GroupBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox14.Location = New System.Drawing.Point(233, 431)
		Me.GroupBox14.Name = "GroupBox14"
		Me.GroupBox14.Size = New System.Drawing.Size(197, 49)
		Me.GroupBox14.TabIndex = 202
		Me.GroupBox14.TabStop = False
		Me.GroupBox14.Text = "Tipo de Pago"
		Me.GroupBox14.Visible = False
		'
		'TipoPago
		'
		Me.TipoPago.FormattingEnabled = True
		Me.TipoPago.Location = New System.Drawing.Point(6, 19)
		Me.TipoPago.Name = "TipoPago"
		Me.TipoPago.Size = New System.Drawing.Size(185, 24)
		Me.TipoPago.TabIndex = 1
		'
		'Borrar
		'
		Me.Borrar.BackColor = System.Drawing.SystemColors.Control
		Me.Borrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
		Me.Borrar.Cursor = System.Windows.Forms.Cursors.Default
		Me.Borrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Borrar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Borrar.Image = My.Resources.Resources.delete24
		Me.Borrar.Location = New System.Drawing.Point(688, 437)
		Me.Borrar.Name = "Borrar"
		Me.Borrar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Borrar.Size = New System.Drawing.Size(50, 43)
		Me.Borrar.TabIndex = 201
		Me.Borrar.UseVisualStyleBackColor = False
		Me.Borrar.Visible = False
		'
		'Nota
		'
		Me.Nota.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Nota.Location = New System.Drawing.Point(501, 437)
		Me.Nota.MaxLength = 26
		Me.Nota.Name = "Nota"
		Me.Nota.Size = New System.Drawing.Size(181, 43)
		Me.Nota.TabIndex = 200
		Me.Nota.Text = ""
		Me.Nota.Visible = False
		'
		'ImprimirFacturaA
		'
		'
		'ImprimirTicket
		'
		'
		'ImprimirFacturaBCX
		'
		'
		'Label5
		'
		Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(452, 450)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(34, 20)
		Me.Label5.TabIndex = 204
		Me.Label5.Text = "Nota:"
		Me.Label5.Visible = False
		'
		'ABMProveedores
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(750, 612)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.cmdPago)
		Me.Controls.Add(Me.GroupBox14)
		Me.Controls.Add(Me.Borrar)
		Me.Controls.Add(Me.Nota)
		Me.Controls.Add(Me.ComboDoc)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.NroCopias)
		Me.Controls.Add(Me.Comprobante)
		Me.Controls.Add(Me.PictureBox2)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.TextBox4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.TextBox2)
		Me.Controls.Add(Me.TextBox3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.JrBtnNet13)
		Me.Controls.Add(Me.TextBox1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Command5)
		Me.Controls.Add(Me.Command4)
		Me.Controls.Add(Me.Command3)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.txtFields101)
		Me.Controls.Add(Me.picButtons)
		Me.Controls.Add(Me.txtFields10)
		Me.Controls.Add(Me.txtFields9)
		Me.Controls.Add(Me.txtFields8)
		Me.Controls.Add(Me.txtFields7)
		Me.Controls.Add(Me.txtFields6)
		Me.Controls.Add(Me.txtFields5)
		Me.Controls.Add(Me.txtFields4)
		Me.Controls.Add(Me.txtFields3)
		Me.Controls.Add(Me.txtFields2)
		Me.Controls.Add(Me.txtFields1)
		Me.Controls.Add(Me.txtFields0)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.lblLabels25)
		Me.Controls.Add(Me.lblLabels10)
		Me.Controls.Add(Me.lblLabels9)
		Me.Controls.Add(Me.lblLabels8)
		Me.Controls.Add(Me.lblLabels7)
		Me.Controls.Add(Me.lblLabels6)
		Me.Controls.Add(Me.lblLabels5)
		Me.Controls.Add(Me.lblLabels4)
		Me.Controls.Add(Me.lblLabels3)
		Me.Controls.Add(Me.lblLabels2)
		Me.Controls.Add(Me.lblLabels1)
		Me.Controls.Add(Me.lblLabels0)
		Me.Controls.Add(Me.JrBtnNet14)
		Me.Controls.Add(Me.JrBtnNet7)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(343, 318)
		Me.Name = "ABMProveedores"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "ABM Proveedores"
		Me.picButtons.ResumeLayout(False)
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NroCopias, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox14.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

End Sub
End Class
