Partial Class ABMClientes
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ABMClientes))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command4 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Buscar = New System.Windows.Forms.TextBox
        Me.Command2 = New System.Windows.Forms.Button
        Me.picButtons = New System.Windows.Forms.Panel
        Me.cmdModif = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdRefresh = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.Observaciones = New System.Windows.Forms.TextBox
        Me.Mayorista = New System.Windows.Forms.CheckBox
        Me.CuentaCorriente = New System.Windows.Forms.CheckBox
        Me.NroDocumento = New System.Windows.Forms.TextBox
        Me.TipoDocumento = New System.Windows.Forms.TextBox
        Me.DatosTitular = New System.Windows.Forms.TextBox
        Me.Saldo = New System.Windows.Forms.TextBox
        Me.LimiteCredito = New System.Windows.Forms.TextBox
        Me.NroCuit = New System.Windows.Forms.TextBox
        Me.NroIngBrutos = New System.Windows.Forms.TextBox
        Me.CondIVA = New System.Windows.Forms.TextBox
        Me.Telefono = New System.Windows.Forms.TextBox
        Me.Provincia = New System.Windows.Forms.TextBox
        Me.Localidad = New System.Windows.Forms.TextBox
        Me.Domicilio = New System.Windows.Forms.TextBox
        Me.Nombre = New System.Windows.Forms.TextBox
        Me.TCodigo = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblLabels25 = New System.Windows.Forms.Label
        Me.lblLabels16 = New System.Windows.Forms.Label
        Me.lblLabels15 = New System.Windows.Forms.Label
        Me.lblLabels14 = New System.Windows.Forms.Label
        Me.lblLabels13 = New System.Windows.Forms.Label
        Me.lblLabels12 = New System.Windows.Forms.Label
        Me.lblLabels11 = New System.Windows.Forms.Label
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
        Me.Email = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet
        Me.JrBtnNet7 = New JRBtnNets.JRBtnNet
        Me.Pago = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.FechaSaldo = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmdPago = New System.Windows.Forms.Button
        Me.TipoPago = New System.Windows.Forms.ComboBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Borrar = New System.Windows.Forms.Button
        Me.Nota = New System.Windows.Forms.RichTextBox
        Me.ComboDoc = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.NroCopias = New System.Windows.Forms.NumericUpDown
        Me.Comprobante = New System.Windows.Forms.CheckBox
        Me.ImprimirFacturaA = New System.Drawing.Printing.PrintDocument
        Me.ImprimirTicket = New System.Drawing.Printing.PrintDocument
        Me.ImprimirFacturaBCX = New System.Drawing.Printing.PrintDocument
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Label5 = New System.Windows.Forms.Label
        Me.ListaPrecios = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.picButtons.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.NroCopias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.Enabled = False
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(366, 181)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(35, 21)
        Me.Command4.TabIndex = 26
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
        Me.Command3.Location = New System.Drawing.Point(366, 159)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(35, 21)
        Me.Command3.TabIndex = 25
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
        Me.Command1.Location = New System.Drawing.Point(366, 221)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(35, 21)
        Me.Command1.TabIndex = 27
        Me.Command1.Text = "(F8)"
        Me.Command1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Buscar
        '
        Me.Buscar.AcceptsReturn = True
        Me.Buscar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Buscar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Buscar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Buscar.Location = New System.Drawing.Point(136, 51)
        Me.Buscar.MaxLength = 0
        Me.Buscar.Name = "Buscar"
        Me.Buscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Buscar.Size = New System.Drawing.Size(147, 20)
        Me.Buscar.TabIndex = 0
        Me.Buscar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(286, 50)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(35, 21)
        Me.Command2.TabIndex = 1
        Me.Command2.Text = "(F8)"
        Me.Command2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Command2.UseVisualStyleBackColor = False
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
        Me.picButtons.Location = New System.Drawing.Point(0, 481)
        Me.picButtons.Name = "picButtons"
        Me.picButtons.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picButtons.Size = New System.Drawing.Size(784, 45)
        Me.picButtons.TabIndex = 35
        Me.picButtons.TabStop = True
        '
        'cmdModif
        '
        Me.cmdModif.BackColor = System.Drawing.SystemColors.Control
        Me.cmdModif.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdModif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdModif.Image = My.Resources.Resources.gtk_edit2
        Me.cmdModif.Location = New System.Drawing.Point(118, 0)
        Me.cmdModif.Name = "cmdModif"
        Me.cmdModif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdModif.Size = New System.Drawing.Size(100, 44)
        Me.cmdModif.TabIndex = 20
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
        Me.cmdClose.Location = New System.Drawing.Point(518, 0)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(100, 44)
        Me.cmdClose.TabIndex = 24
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
        Me.cmdRefresh.Location = New System.Drawing.Point(418, 0)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRefresh.Size = New System.Drawing.Size(100, 44)
        Me.cmdRefresh.TabIndex = 23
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
        Me.cmdDelete.Location = New System.Drawing.Point(218, 0)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(100, 44)
        Me.cmdDelete.TabIndex = 21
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
        Me.cmdUpdate.Location = New System.Drawing.Point(318, 0)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUpdate.Size = New System.Drawing.Size(100, 44)
        Me.cmdUpdate.TabIndex = 22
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
        Me.cmdAdd.Location = New System.Drawing.Point(18, 0)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(100, 44)
        Me.cmdAdd.TabIndex = 19
        Me.cmdAdd.Text = "&Agregar"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'Observaciones
        '
        Me.Observaciones.AcceptsReturn = True
        Me.Observaciones.BackColor = System.Drawing.SystemColors.Window
        Me.Observaciones.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Observaciones.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Observaciones.Location = New System.Drawing.Point(514, 228)
        Me.Observaciones.MaxLength = 0
        Me.Observaciones.Name = "Observaciones"
        Me.Observaciones.ReadOnly = True
        Me.Observaciones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Observaciones.Size = New System.Drawing.Size(225, 20)
        Me.Observaciones.TabIndex = 18
        '
        'Mayorista
        '
        Me.Mayorista.BackColor = System.Drawing.SystemColors.Control
        Me.Mayorista.Cursor = System.Windows.Forms.Cursors.Default
        Me.Mayorista.Enabled = False
        Me.Mayorista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Mayorista.Location = New System.Drawing.Point(514, 158)
        Me.Mayorista.Name = "Mayorista"
        Me.Mayorista.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Mayorista.Size = New System.Drawing.Size(225, 19)
        Me.Mayorista.TabIndex = 16
        Me.Mayorista.UseVisualStyleBackColor = False
        '
        'CuentaCorriente
        '
        Me.CuentaCorriente.BackColor = System.Drawing.SystemColors.Control
        Me.CuentaCorriente.Cursor = System.Windows.Forms.Cursors.Default
        Me.CuentaCorriente.Enabled = False
        Me.CuentaCorriente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CuentaCorriente.Location = New System.Drawing.Point(514, 137)
        Me.CuentaCorriente.Name = "CuentaCorriente"
        Me.CuentaCorriente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CuentaCorriente.Size = New System.Drawing.Size(225, 19)
        Me.CuentaCorriente.TabIndex = 15
        Me.CuentaCorriente.UseVisualStyleBackColor = False
        '
        'NroDocumento
        '
        Me.NroDocumento.AcceptsReturn = True
        Me.NroDocumento.BackColor = System.Drawing.SystemColors.Window
        Me.NroDocumento.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NroDocumento.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NroDocumento.Location = New System.Drawing.Point(513, 114)
        Me.NroDocumento.MaxLength = 0
        Me.NroDocumento.Name = "NroDocumento"
        Me.NroDocumento.ReadOnly = True
        Me.NroDocumento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NroDocumento.Size = New System.Drawing.Size(225, 20)
        Me.NroDocumento.TabIndex = 14
        '
        'TipoDocumento
        '
        Me.TipoDocumento.AcceptsReturn = True
        Me.TipoDocumento.BackColor = System.Drawing.SystemColors.Window
        Me.TipoDocumento.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TipoDocumento.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TipoDocumento.Location = New System.Drawing.Point(513, 93)
        Me.TipoDocumento.MaxLength = 0
        Me.TipoDocumento.Name = "TipoDocumento"
        Me.TipoDocumento.ReadOnly = True
        Me.TipoDocumento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TipoDocumento.Size = New System.Drawing.Size(225, 20)
        Me.TipoDocumento.TabIndex = 13
        '
        'DatosTitular
        '
        Me.DatosTitular.AcceptsReturn = True
        Me.DatosTitular.BackColor = System.Drawing.SystemColors.Window
        Me.DatosTitular.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DatosTitular.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DatosTitular.Location = New System.Drawing.Point(136, 328)
        Me.DatosTitular.MaxLength = 0
        Me.DatosTitular.Name = "DatosTitular"
        Me.DatosTitular.ReadOnly = True
        Me.DatosTitular.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DatosTitular.Size = New System.Drawing.Size(225, 20)
        Me.DatosTitular.TabIndex = 12
        '
        'Saldo
        '
        Me.Saldo.AcceptsReturn = True
        Me.Saldo.BackColor = System.Drawing.SystemColors.Window
        Me.Saldo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Saldo.Enabled = False
        Me.Saldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Saldo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Saldo.Location = New System.Drawing.Point(136, 306)
        Me.Saldo.MaxLength = 0
        Me.Saldo.Name = "Saldo"
        Me.Saldo.ReadOnly = True
        Me.Saldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Saldo.Size = New System.Drawing.Size(99, 20)
        Me.Saldo.TabIndex = 11
        '
        'LimiteCredito
        '
        Me.LimiteCredito.AcceptsReturn = True
        Me.LimiteCredito.BackColor = System.Drawing.SystemColors.Window
        Me.LimiteCredito.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LimiteCredito.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LimiteCredito.Location = New System.Drawing.Point(136, 285)
        Me.LimiteCredito.MaxLength = 0
        Me.LimiteCredito.Name = "LimiteCredito"
        Me.LimiteCredito.ReadOnly = True
        Me.LimiteCredito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LimiteCredito.Size = New System.Drawing.Size(225, 20)
        Me.LimiteCredito.TabIndex = 10
        '
        'NroCuit
        '
        Me.NroCuit.AcceptsReturn = True
        Me.NroCuit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroCuit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NroCuit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NroCuit.Location = New System.Drawing.Point(136, 264)
        Me.NroCuit.MaxLength = 0
        Me.NroCuit.Name = "NroCuit"
        Me.NroCuit.ReadOnly = True
        Me.NroCuit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NroCuit.Size = New System.Drawing.Size(225, 20)
        Me.NroCuit.TabIndex = 9
        '
        'NroIngBrutos
        '
        Me.NroIngBrutos.AcceptsReturn = True
        Me.NroIngBrutos.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroIngBrutos.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NroIngBrutos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NroIngBrutos.Location = New System.Drawing.Point(136, 242)
        Me.NroIngBrutos.MaxLength = 0
        Me.NroIngBrutos.Name = "NroIngBrutos"
        Me.NroIngBrutos.ReadOnly = True
        Me.NroIngBrutos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NroIngBrutos.Size = New System.Drawing.Size(225, 20)
        Me.NroIngBrutos.TabIndex = 8
        '
        'CondIVA
        '
        Me.CondIVA.AcceptsReturn = True
        Me.CondIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CondIVA.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CondIVA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CondIVA.Location = New System.Drawing.Point(136, 221)
        Me.CondIVA.MaxLength = 0
        Me.CondIVA.Name = "CondIVA"
        Me.CondIVA.ReadOnly = True
        Me.CondIVA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CondIVA.Size = New System.Drawing.Size(41, 20)
        Me.CondIVA.TabIndex = 7
        '
        'Telefono
        '
        Me.Telefono.AcceptsReturn = True
        Me.Telefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Telefono.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Telefono.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Telefono.Location = New System.Drawing.Point(136, 200)
        Me.Telefono.MaxLength = 0
        Me.Telefono.Name = "Telefono"
        Me.Telefono.ReadOnly = True
        Me.Telefono.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Telefono.Size = New System.Drawing.Size(225, 20)
        Me.Telefono.TabIndex = 6
        '
        'Provincia
        '
        Me.Provincia.AcceptsReturn = True
        Me.Provincia.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Provincia.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Provincia.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Provincia.Location = New System.Drawing.Point(136, 178)
        Me.Provincia.MaxLength = 0
        Me.Provincia.Name = "Provincia"
        Me.Provincia.ReadOnly = True
        Me.Provincia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Provincia.Size = New System.Drawing.Size(225, 20)
        Me.Provincia.TabIndex = 5
        '
        'Localidad
        '
        Me.Localidad.AcceptsReturn = True
        Me.Localidad.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Localidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Localidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Localidad.Location = New System.Drawing.Point(136, 157)
        Me.Localidad.MaxLength = 0
        Me.Localidad.Name = "Localidad"
        Me.Localidad.ReadOnly = True
        Me.Localidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Localidad.Size = New System.Drawing.Size(225, 20)
        Me.Localidad.TabIndex = 4
        '
        'Domicilio
        '
        Me.Domicilio.AcceptsReturn = True
        Me.Domicilio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Domicilio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Domicilio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Domicilio.Location = New System.Drawing.Point(136, 136)
        Me.Domicilio.MaxLength = 0
        Me.Domicilio.Name = "Domicilio"
        Me.Domicilio.ReadOnly = True
        Me.Domicilio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Domicilio.Size = New System.Drawing.Size(225, 20)
        Me.Domicilio.TabIndex = 3
        '
        'Nombre
        '
        Me.Nombre.AcceptsReturn = True
        Me.Nombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Nombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Nombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Nombre.Location = New System.Drawing.Point(136, 114)
        Me.Nombre.MaxLength = 0
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ReadOnly = True
        Me.Nombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Nombre.Size = New System.Drawing.Size(225, 20)
        Me.Nombre.TabIndex = 2
        '
        'TCodigo
        '
        Me.TCodigo.AcceptsReturn = True
        Me.TCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TCodigo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TCodigo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TCodigo.Location = New System.Drawing.Point(136, 93)
        Me.TCodigo.MaxLength = 0
        Me.TCodigo.Name = "TCodigo"
        Me.TCodigo.ReadOnly = True
        Me.TCodigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TCodigo.Size = New System.Drawing.Size(225, 20)
        Me.TCodigo.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(180, 221)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(181, 19)
        Me.Label10.TabIndex = 45
        '
        'lblLabels25
        '
        Me.lblLabels25.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels25.Location = New System.Drawing.Point(10, 51)
        Me.lblLabels25.Name = "lblLabels25"
        Me.lblLabels25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels25.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels25.TabIndex = 43
        Me.lblLabels25.Text = "Buscar Código:"
        '
        'lblLabels16
        '
        Me.lblLabels16.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels16.Location = New System.Drawing.Point(415, 228)
        Me.lblLabels16.Name = "lblLabels16"
        Me.lblLabels16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels16.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels16.TabIndex = 33
        Me.lblLabels16.Text = "Observaciones:"
        '
        'lblLabels15
        '
        Me.lblLabels15.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels15.Location = New System.Drawing.Point(415, 158)
        Me.lblLabels15.Name = "lblLabels15"
        Me.lblLabels15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels15.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels15.TabIndex = 31
        Me.lblLabels15.Text = "Mayorista:"
        '
        'lblLabels14
        '
        Me.lblLabels14.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels14.Location = New System.Drawing.Point(415, 137)
        Me.lblLabels14.Name = "lblLabels14"
        Me.lblLabels14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels14.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels14.TabIndex = 29
        Me.lblLabels14.Text = "Cuenta Corriente:"
        '
        'lblLabels13
        '
        Me.lblLabels13.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels13.Location = New System.Drawing.Point(414, 114)
        Me.lblLabels13.Name = "lblLabels13"
        Me.lblLabels13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels13.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels13.TabIndex = 27
        Me.lblLabels13.Text = "Nro Documento:"
        '
        'lblLabels12
        '
        Me.lblLabels12.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels12.Location = New System.Drawing.Point(414, 93)
        Me.lblLabels12.Name = "lblLabels12"
        Me.lblLabels12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels12.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels12.TabIndex = 25
        Me.lblLabels12.Text = "Tipo Documento:"
        '
        'lblLabels11
        '
        Me.lblLabels11.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels11.Location = New System.Drawing.Point(8, 328)
        Me.lblLabels11.Name = "lblLabels11"
        Me.lblLabels11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels11.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels11.TabIndex = 23
        Me.lblLabels11.Text = "Datos del Titular:"
        '
        'lblLabels10
        '
        Me.lblLabels10.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels10.Location = New System.Drawing.Point(8, 306)
        Me.lblLabels10.Name = "lblLabels10"
        Me.lblLabels10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels10.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels10.TabIndex = 21
        Me.lblLabels10.Text = "Saldo / Fecha:"
        '
        'lblLabels9
        '
        Me.lblLabels9.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels9.Location = New System.Drawing.Point(8, 285)
        Me.lblLabels9.Name = "lblLabels9"
        Me.lblLabels9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels9.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels9.TabIndex = 19
        Me.lblLabels9.Text = "Límite de Crédito:"
        '
        'lblLabels8
        '
        Me.lblLabels8.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels8.Location = New System.Drawing.Point(8, 264)
        Me.lblLabels8.Name = "lblLabels8"
        Me.lblLabels8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels8.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels8.TabIndex = 17
        Me.lblLabels8.Text = "Nro CUIT:"
        '
        'lblLabels7
        '
        Me.lblLabels7.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels7.Location = New System.Drawing.Point(8, 242)
        Me.lblLabels7.Name = "lblLabels7"
        Me.lblLabels7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels7.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels7.TabIndex = 15
        Me.lblLabels7.Text = "Nro Ing Brutos:"
        '
        'lblLabels6
        '
        Me.lblLabels6.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels6.Location = New System.Drawing.Point(8, 221)
        Me.lblLabels6.Name = "lblLabels6"
        Me.lblLabels6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels6.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels6.TabIndex = 13
        Me.lblLabels6.Text = "Condición IVA:"
        '
        'lblLabels5
        '
        Me.lblLabels5.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels5.Location = New System.Drawing.Point(8, 200)
        Me.lblLabels5.Name = "lblLabels5"
        Me.lblLabels5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels5.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels5.TabIndex = 11
        Me.lblLabels5.Text = "Teléfono:"
        '
        'lblLabels4
        '
        Me.lblLabels4.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels4.Location = New System.Drawing.Point(8, 178)
        Me.lblLabels4.Name = "lblLabels4"
        Me.lblLabels4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels4.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels4.TabIndex = 9
        Me.lblLabels4.Text = "Provincia:"
        '
        'lblLabels3
        '
        Me.lblLabels3.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels3.Location = New System.Drawing.Point(8, 157)
        Me.lblLabels3.Name = "lblLabels3"
        Me.lblLabels3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels3.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels3.TabIndex = 7
        Me.lblLabels3.Text = "Localidad:"
        '
        'lblLabels2
        '
        Me.lblLabels2.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels2.Location = New System.Drawing.Point(8, 136)
        Me.lblLabels2.Name = "lblLabels2"
        Me.lblLabels2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels2.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels2.TabIndex = 5
        Me.lblLabels2.Text = "Domicilio:"
        '
        'lblLabels1
        '
        Me.lblLabels1.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels1.Location = New System.Drawing.Point(8, 114)
        Me.lblLabels1.Name = "lblLabels1"
        Me.lblLabels1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels1.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels1.TabIndex = 3
        Me.lblLabels1.Text = "Nombre:"
        '
        'lblLabels0
        '
        Me.lblLabels0.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels0.Location = New System.Drawing.Point(10, 93)
        Me.lblLabels0.Name = "lblLabels0"
        Me.lblLabels0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels0.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels0.TabIndex = 1
        Me.lblLabels0.Text = "Código:"
        '
        'Email
        '
        Me.Email.AcceptsReturn = True
        Me.Email.BackColor = System.Drawing.SystemColors.Window
        Me.Email.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Email.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Email.Location = New System.Drawing.Point(514, 177)
        Me.Email.MaxLength = 0
        Me.Email.Name = "Email"
        Me.Email.ReadOnly = True
        Me.Email.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Email.Size = New System.Drawing.Size(225, 20)
        Me.Email.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(415, 177)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(121, 17)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Email:"
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Windows
        Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.None
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Radial
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Preferences
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.None
        Me.JrBtnNet13.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Transparente
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DottedDiamond
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.None
        Me.JrBtnNet13.Size = New System.Drawing.Size(784, 36)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.Resize
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 108
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
        Me.JrBtnNet13.Texto = "ABM Clientes"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Horizontal
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.UpDown
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Windows
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.None
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Radial
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Preferences
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.None
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 526)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Transparente
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DottedDiamond
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.None
        Me.JrBtnNet14.Size = New System.Drawing.Size(784, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.Resize
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 110
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Horizontal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.UpDown
        Me.JrBtnNet14.Value = False
        '
        'JrBtnNet7
        '
        Me.JrBtnNet7.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Windows
        Me.JrBtnNet7.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BordeEsquinaMixto = True
        Me.JrBtnNet7.BotonBisel = CType(1, Short)
        Me.JrBtnNet7.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.None
        Me.JrBtnNet7.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet7.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet7.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet7.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet7.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BotonGradiente = JRBtnNets.JRBtnNet.Fade.CentroCorner
        Me.JrBtnNet7.BotRedondeo = CType(0, Short)
        Me.JrBtnNet7.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Preferences
        Me.JrBtnNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.Función = JRBtnNets.JRBtnNet.FuncConstants.None
        Me.JrBtnNet7.Location = New System.Drawing.Point(317, 38)
        Me.JrBtnNet7.Name = "JrBtnNet7"
        Me.JrBtnNet7.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet7.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet7.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Center
        Me.JrBtnNet7.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Center
        Me.JrBtnNet7.ShapeAlto = CType(60, Short)
        Me.JrBtnNet7.ShapeAncho = CType(180, Short)
        Me.JrBtnNet7.ShapeBorde = CType(1, Short)
        Me.JrBtnNet7.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Transparente
        Me.JrBtnNet7.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.DottedDiamond
        Me.JrBtnNet7.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.None
        Me.JrBtnNet7.Size = New System.Drawing.Size(165, 36)
        Me.JrBtnNet7.T3D = JRBtnNets.JRBtnNet.TextConstants.Resize
        Me.JrBtnNet7.T3DBisel = CType(10, Short)
        Me.JrBtnNet7.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet7.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet7.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet7.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.TabIndex = 111
        Me.JrBtnNet7.Text = "JrBtnNet7"
        Me.JrBtnNet7.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Center
        Me.JrBtnNet7.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Center
        Me.JrBtnNet7.Texto = "(Enter,Esc,F12)"
        Me.JrBtnNet7.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet7.TextoFadeX = CType(0, Short)
        Me.JrBtnNet7.TextoFadeY = CType(0, Short)
        Me.JrBtnNet7.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Horizontal
        Me.JrBtnNet7.TextoOrwide = CType(0, Short)
        Me.JrBtnNet7.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.UpDown
        Me.JrBtnNet7.Value = False
        '
        'Pago
        '
        Me.Pago.AcceptsReturn = True
        Me.Pago.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pago.BackColor = System.Drawing.SystemColors.Window
        Me.Pago.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Pago.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Pago.Location = New System.Drawing.Point(184, 431)
        Me.Pago.MaxLength = 0
        Me.Pago.Name = "Pago"
        Me.Pago.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pago.Size = New System.Drawing.Size(89, 20)
        Me.Pago.TabIndex = 113
        Me.Pago.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Pago.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(110, 431)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(58, 17)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "Pago : "
        '
        'FechaSaldo
        '
        Me.FechaSaldo.AcceptsReturn = True
        Me.FechaSaldo.BackColor = System.Drawing.SystemColors.Window
        Me.FechaSaldo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FechaSaldo.Enabled = False
        Me.FechaSaldo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FechaSaldo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FechaSaldo.Location = New System.Drawing.Point(241, 306)
        Me.FechaSaldo.MaxLength = 0
        Me.FechaSaldo.Name = "FechaSaldo"
        Me.FechaSaldo.ReadOnly = True
        Me.FechaSaldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FechaSaldo.Size = New System.Drawing.Size(160, 20)
        Me.FechaSaldo.TabIndex = 115
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(617, 29)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(69, 62)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 117
        Me.PictureBox3.TabStop = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Image = My.Resources.Resources.preview2
        Me.Button1.Location = New System.Drawing.Point(518, 360)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(120, 44)
        Me.Button1.TabIndex = 116
        Me.Button1.Text = "&Ver Pagos"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdPago
        '
        Me.cmdPago.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdPago.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPago.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPago.Image = My.Resources.Resources.coins2
        Me.cmdPago.Location = New System.Drawing.Point(57, 418)
        Me.cmdPago.Name = "cmdPago"
        Me.cmdPago.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPago.Size = New System.Drawing.Size(120, 45)
        Me.cmdPago.TabIndex = 112
        Me.cmdPago.Text = "&Pagar Deudas"
        Me.cmdPago.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdPago.UseVisualStyleBackColor = False
        '
        'TipoPago
        '
        Me.TipoPago.FormattingEnabled = True
        Me.TipoPago.Location = New System.Drawing.Point(6, 19)
        Me.TipoPago.Name = "TipoPago"
        Me.TipoPago.Size = New System.Drawing.Size(185, 24)
        Me.TipoPago.TabIndex = 1
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.TipoPago)
        Me.GroupBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(279, 414)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(197, 49)
        Me.GroupBox14.TabIndex = 198
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Tipo de Pago"
        Me.GroupBox14.Visible = False
        '
        'Borrar
        '
        Me.Borrar.BackColor = System.Drawing.SystemColors.Control
        Me.Borrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Borrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Borrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Borrar.Image = My.Resources.Resources.delete24
        Me.Borrar.Location = New System.Drawing.Point(722, 424)
        Me.Borrar.Name = "Borrar"
        Me.Borrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Borrar.Size = New System.Drawing.Size(50, 43)
        Me.Borrar.TabIndex = 197
        Me.Borrar.UseVisualStyleBackColor = False
        Me.Borrar.Visible = False
        '
        'Nota
        '
        Me.Nota.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nota.Location = New System.Drawing.Point(535, 424)
        Me.Nota.MaxLength = 26
        Me.Nota.Name = "Nota"
        Me.Nota.Size = New System.Drawing.Size(181, 43)
        Me.Nota.TabIndex = 196
        Me.Nota.Text = ""
        Me.Nota.Visible = False
        '
        'ComboDoc
        '
        Me.ComboDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboDoc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboDoc.FormattingEnabled = True
        Me.ComboDoc.Location = New System.Drawing.Point(139, 387)
        Me.ComboDoc.Name = "ComboDoc"
        Me.ComboDoc.Size = New System.Drawing.Size(296, 21)
        Me.ComboDoc.TabIndex = 195
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(338, 363)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 194
        Me.Label14.Text = "Copias :"
        '
        'NroCopias
        '
        Me.NroCopias.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NroCopias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NroCopias.Location = New System.Drawing.Point(397, 360)
        Me.NroCopias.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NroCopias.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NroCopias.Name = "NroCopias"
        Me.NroCopias.Size = New System.Drawing.Size(38, 20)
        Me.NroCopias.TabIndex = 193
        Me.NroCopias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NroCopias.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Comprobante
        '
        Me.Comprobante.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Comprobante.AutoSize = True
        Me.Comprobante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comprobante.Location = New System.Drawing.Point(139, 362)
        Me.Comprobante.Name = "Comprobante"
        Me.Comprobante.Size = New System.Drawing.Size(173, 17)
        Me.Comprobante.TabIndex = 192
        Me.Comprobante.Text = "Imprimir Comprobante (F1)"
        Me.Comprobante.UseVisualStyleBackColor = True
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
        'SerialPort1
        '
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(484, 437)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(34, 20)
        Me.Label5.TabIndex = 205
        Me.Label5.Text = "Nota:"
        Me.Label5.Visible = False
        '
        'ListaPrecios
        '
        Me.ListaPrecios.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListaPrecios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListaPrecios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListaPrecios.Enabled = False
        Me.ListaPrecios.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ListaPrecios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaPrecios.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaPrecios.Items.AddRange(New Object() {"Lista 1", "Lista 2", "Lista 3"})
        Me.ListaPrecios.Location = New System.Drawing.Point(514, 202)
        Me.ListaPrecios.Name = "ListaPrecios"
        Me.ListaPrecios.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaPrecios.Size = New System.Drawing.Size(141, 21)
        Me.ListaPrecios.TabIndex = 208
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(415, 205)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 209
        Me.Label3.Text = "Lista Precios:"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Image = My.Resources.Resources.gears2g
        Me.Button2.Location = New System.Drawing.Point(514, 272)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(172, 54)
        Me.Button2.TabIndex = 210
        Me.Button2.Text = "Marcar Todos los Clientes con Cuenta Corriente Activa"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ABMClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(784, 567)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ListaPrecios)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.Borrar)
        Me.Controls.Add(Me.Nota)
        Me.Controls.Add(Me.ComboDoc)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.NroCopias)
        Me.Controls.Add(Me.Comprobante)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.FechaSaldo)
        Me.Controls.Add(Me.Pago)
        Me.Controls.Add(Me.cmdPago)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.picButtons)
        Me.Controls.Add(Me.Email)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Command4)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Buscar)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Observaciones)
        Me.Controls.Add(Me.Mayorista)
        Me.Controls.Add(Me.CuentaCorriente)
        Me.Controls.Add(Me.NroDocumento)
        Me.Controls.Add(Me.TipoDocumento)
        Me.Controls.Add(Me.DatosTitular)
        Me.Controls.Add(Me.Saldo)
        Me.Controls.Add(Me.LimiteCredito)
        Me.Controls.Add(Me.NroCuit)
        Me.Controls.Add(Me.NroIngBrutos)
        Me.Controls.Add(Me.CondIVA)
        Me.Controls.Add(Me.Telefono)
        Me.Controls.Add(Me.Provincia)
        Me.Controls.Add(Me.Localidad)
        Me.Controls.Add(Me.Domicilio)
        Me.Controls.Add(Me.Nombre)
        Me.Controls.Add(Me.TCodigo)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblLabels25)
        Me.Controls.Add(Me.lblLabels16)
        Me.Controls.Add(Me.lblLabels15)
        Me.Controls.Add(Me.lblLabels14)
        Me.Controls.Add(Me.lblLabels13)
        Me.Controls.Add(Me.lblLabels12)
        Me.Controls.Add(Me.lblLabels11)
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
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(380, 274)
        Me.Name = "ABMClientes"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ABM Clientes"
        Me.picButtons.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        CType(Me.NroCopias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
