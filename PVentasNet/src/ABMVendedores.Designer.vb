<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class ABMVendedores
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Buscar As System.Windows.Forms.TextBox
    Public WithEvents Busqueda As System.Windows.Forms.Button
    Public WithEvents cmdModif As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdRefresh As System.Windows.Forms.Button
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents cmdUpdate As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Public WithEvents picButtons As System.Windows.Forms.Panel
	Public WithEvents Observaciones As System.Windows.Forms.TextBox
    Public WithEvents Contraseña As System.Windows.Forms.TextBox
	Public WithEvents NroDoc As System.Windows.Forms.TextBox
	Public WithEvents TipoDoc As System.Windows.Forms.TextBox
	Public WithEvents Turno As System.Windows.Forms.TextBox
	Public WithEvents Telefono As System.Windows.Forms.TextBox
	Public WithEvents Direccion As System.Windows.Forms.TextBox
	Public WithEvents Apellido As System.Windows.Forms.TextBox
	Public WithEvents Nombre As System.Windows.Forms.TextBox
    Public WithEvents Codigo As System.Windows.Forms.TextBox
    Public WithEvents lblLabels25 As System.Windows.Forms.Label
    Public WithEvents lblLabels9 As System.Windows.Forms.Label
    Public WithEvents lblLabels8 As System.Windows.Forms.Label
    Public WithEvents lblLabels7 As System.Windows.Forms.Label
    Public WithEvents lblLabels6 As System.Windows.Forms.Label
    Public WithEvents lblLabels5 As System.Windows.Forms.Label
    Public WithEvents lblLabels4 As System.Windows.Forms.Label
    Public WithEvents lblLabels3 As System.Windows.Forms.Label
    Public WithEvents lblLabels2 As System.Windows.Forms.Label
    Public WithEvents lblLabels1 As System.Windows.Forms.Label
    Public WithEvents lblLabels0 As System.Windows.Forms.Label
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents PictureBox3 As PictureBox
    Public WithEvents Ganancia As TextBox
    Public WithEvents Label1 As Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ABMVendedores))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Buscar = New System.Windows.Forms.TextBox()
        Me.Busqueda = New System.Windows.Forms.Button()
        Me.picButtons = New System.Windows.Forms.Panel()
        Me.cmdModif = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.Observaciones = New System.Windows.Forms.TextBox()
        Me.Contraseña = New System.Windows.Forms.TextBox()
        Me.NroDoc = New System.Windows.Forms.TextBox()
        Me.TipoDoc = New System.Windows.Forms.TextBox()
        Me.Turno = New System.Windows.Forms.TextBox()
        Me.Telefono = New System.Windows.Forms.TextBox()
        Me.Direccion = New System.Windows.Forms.TextBox()
        Me.Apellido = New System.Windows.Forms.TextBox()
        Me.Nombre = New System.Windows.Forms.TextBox()
        Me.Codigo = New System.Windows.Forms.TextBox()
        Me.lblLabels25 = New System.Windows.Forms.Label()
        Me.lblLabels9 = New System.Windows.Forms.Label()
        Me.lblLabels8 = New System.Windows.Forms.Label()
        Me.lblLabels7 = New System.Windows.Forms.Label()
        Me.lblLabels6 = New System.Windows.Forms.Label()
        Me.lblLabels5 = New System.Windows.Forms.Label()
        Me.lblLabels4 = New System.Windows.Forms.Label()
        Me.lblLabels3 = New System.Windows.Forms.Label()
        Me.lblLabels2 = New System.Windows.Forms.Label()
        Me.lblLabels1 = New System.Windows.Forms.Label()
        Me.lblLabels0 = New System.Windows.Forms.Label()
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet7 = New JRBtnNets.JRBtnNet()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Ganancia = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picButtons.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Buscar
        '
        Me.Buscar.AcceptsReturn = True
        Me.Buscar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Buscar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Buscar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Buscar.Location = New System.Drawing.Point(137, 48)
        Me.Buscar.MaxLength = 0
        Me.Buscar.Name = "Buscar"
        Me.Buscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Buscar.Size = New System.Drawing.Size(147, 20)
        Me.Buscar.TabIndex = 28
        Me.Buscar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Busqueda
        '
        Me.Busqueda.BackColor = System.Drawing.SystemColors.Control
        Me.Busqueda.Cursor = System.Windows.Forms.Cursors.Default
        Me.Busqueda.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Busqueda.Location = New System.Drawing.Point(286, 48)
        Me.Busqueda.Name = "Busqueda"
        Me.Busqueda.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Busqueda.Size = New System.Drawing.Size(35, 21)
        Me.Busqueda.TabIndex = 27
        Me.Busqueda.Text = "(F8)"
        Me.Busqueda.UseVisualStyleBackColor = False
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
        Me.picButtons.Location = New System.Drawing.Point(0, 390)
        Me.picButtons.Name = "picButtons"
        Me.picButtons.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picButtons.Size = New System.Drawing.Size(619, 45)
        Me.picButtons.TabIndex = 20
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
        Me.cmdModif.TabIndex = 30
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
        Me.cmdClose.TabIndex = 25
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
        Me.cmdRefresh.TabIndex = 24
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
        Me.cmdDelete.TabIndex = 23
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
        Me.cmdUpdate.TabIndex = 22
        Me.cmdUpdate.Text = "&Aceptarr"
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
        Me.cmdAdd.TabIndex = 21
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
        Me.Observaciones.Location = New System.Drawing.Point(136, 297)
        Me.Observaciones.MaxLength = 0
        Me.Observaciones.Name = "Observaciones"
        Me.Observaciones.ReadOnly = True
        Me.Observaciones.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Observaciones.Size = New System.Drawing.Size(225, 20)
        Me.Observaciones.TabIndex = 19
        '
        'Contraseña
        '
        Me.Contraseña.AcceptsReturn = True
        Me.Contraseña.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Contraseña.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Contraseña.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Contraseña.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Contraseña.Location = New System.Drawing.Point(136, 253)
        Me.Contraseña.MaxLength = 0
        Me.Contraseña.Name = "Contraseña"
        Me.Contraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Contraseña.ReadOnly = True
        Me.Contraseña.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Contraseña.Size = New System.Drawing.Size(225, 20)
        Me.Contraseña.TabIndex = 17
        '
        'NroDoc
        '
        Me.NroDoc.AcceptsReturn = True
        Me.NroDoc.BackColor = System.Drawing.SystemColors.Window
        Me.NroDoc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NroDoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.NroDoc.Location = New System.Drawing.Point(136, 231)
        Me.NroDoc.MaxLength = 0
        Me.NroDoc.Name = "NroDoc"
        Me.NroDoc.ReadOnly = True
        Me.NroDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NroDoc.Size = New System.Drawing.Size(225, 20)
        Me.NroDoc.TabIndex = 15
        '
        'TipoDoc
        '
        Me.TipoDoc.AcceptsReturn = True
        Me.TipoDoc.BackColor = System.Drawing.SystemColors.Window
        Me.TipoDoc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TipoDoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TipoDoc.Location = New System.Drawing.Point(136, 210)
        Me.TipoDoc.MaxLength = 0
        Me.TipoDoc.Name = "TipoDoc"
        Me.TipoDoc.ReadOnly = True
        Me.TipoDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TipoDoc.Size = New System.Drawing.Size(225, 20)
        Me.TipoDoc.TabIndex = 13
        '
        'Turno
        '
        Me.Turno.AcceptsReturn = True
        Me.Turno.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Turno.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Turno.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Turno.Location = New System.Drawing.Point(136, 189)
        Me.Turno.MaxLength = 0
        Me.Turno.Name = "Turno"
        Me.Turno.ReadOnly = True
        Me.Turno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Turno.Size = New System.Drawing.Size(225, 20)
        Me.Turno.TabIndex = 11
        '
        'Telefono
        '
        Me.Telefono.AcceptsReturn = True
        Me.Telefono.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Telefono.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Telefono.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Telefono.Location = New System.Drawing.Point(136, 167)
        Me.Telefono.MaxLength = 0
        Me.Telefono.Name = "Telefono"
        Me.Telefono.ReadOnly = True
        Me.Telefono.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Telefono.Size = New System.Drawing.Size(225, 20)
        Me.Telefono.TabIndex = 9
        '
        'Direccion
        '
        Me.Direccion.AcceptsReturn = True
        Me.Direccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Direccion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Direccion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Direccion.Location = New System.Drawing.Point(136, 146)
        Me.Direccion.MaxLength = 0
        Me.Direccion.Name = "Direccion"
        Me.Direccion.ReadOnly = True
        Me.Direccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Direccion.Size = New System.Drawing.Size(225, 20)
        Me.Direccion.TabIndex = 7
        '
        'Apellido
        '
        Me.Apellido.AcceptsReturn = True
        Me.Apellido.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Apellido.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Apellido.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Apellido.Location = New System.Drawing.Point(136, 125)
        Me.Apellido.MaxLength = 0
        Me.Apellido.Name = "Apellido"
        Me.Apellido.ReadOnly = True
        Me.Apellido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Apellido.Size = New System.Drawing.Size(225, 20)
        Me.Apellido.TabIndex = 5
        '
        'Nombre
        '
        Me.Nombre.AcceptsReturn = True
        Me.Nombre.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Nombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Nombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Nombre.Location = New System.Drawing.Point(136, 103)
        Me.Nombre.MaxLength = 0
        Me.Nombre.Name = "Nombre"
        Me.Nombre.ReadOnly = True
        Me.Nombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Nombre.Size = New System.Drawing.Size(225, 20)
        Me.Nombre.TabIndex = 3
        '
        'Codigo
        '
        Me.Codigo.AcceptsReturn = True
        Me.Codigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Codigo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Codigo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Codigo.Location = New System.Drawing.Point(136, 82)
        Me.Codigo.MaxLength = 0
        Me.Codigo.Name = "Codigo"
        Me.Codigo.ReadOnly = True
        Me.Codigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Codigo.Size = New System.Drawing.Size(225, 20)
        Me.Codigo.TabIndex = 1
        '
        'lblLabels25
        '
        Me.lblLabels25.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels25.Location = New System.Drawing.Point(10, 48)
        Me.lblLabels25.Name = "lblLabels25"
        Me.lblLabels25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels25.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels25.TabIndex = 29
        Me.lblLabels25.Text = "Buscar Código:"
        '
        'lblLabels9
        '
        Me.lblLabels9.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels9.Location = New System.Drawing.Point(8, 297)
        Me.lblLabels9.Name = "lblLabels9"
        Me.lblLabels9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels9.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels9.TabIndex = 18
        Me.lblLabels9.Text = "Observaciones:"
        '
        'lblLabels8
        '
        Me.lblLabels8.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels8.Location = New System.Drawing.Point(8, 253)
        Me.lblLabels8.Name = "lblLabels8"
        Me.lblLabels8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels8.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels8.TabIndex = 16
        Me.lblLabels8.Text = "Contraseña:"
        '
        'lblLabels7
        '
        Me.lblLabels7.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels7.Location = New System.Drawing.Point(8, 231)
        Me.lblLabels7.Name = "lblLabels7"
        Me.lblLabels7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels7.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels7.TabIndex = 14
        Me.lblLabels7.Text = "Nro Documento:"
        '
        'lblLabels6
        '
        Me.lblLabels6.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels6.Location = New System.Drawing.Point(8, 210)
        Me.lblLabels6.Name = "lblLabels6"
        Me.lblLabels6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels6.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels6.TabIndex = 12
        Me.lblLabels6.Text = "Tipo Documento:"
        '
        'lblLabels5
        '
        Me.lblLabels5.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels5.Location = New System.Drawing.Point(8, 189)
        Me.lblLabels5.Name = "lblLabels5"
        Me.lblLabels5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels5.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels5.TabIndex = 10
        Me.lblLabels5.Text = "Turno:"
        '
        'lblLabels4
        '
        Me.lblLabels4.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels4.Location = New System.Drawing.Point(8, 167)
        Me.lblLabels4.Name = "lblLabels4"
        Me.lblLabels4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels4.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels4.TabIndex = 8
        Me.lblLabels4.Text = "Teléfono:"
        '
        'lblLabels3
        '
        Me.lblLabels3.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels3.Location = New System.Drawing.Point(8, 146)
        Me.lblLabels3.Name = "lblLabels3"
        Me.lblLabels3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels3.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels3.TabIndex = 6
        Me.lblLabels3.Text = "Dirección:"
        '
        'lblLabels2
        '
        Me.lblLabels2.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels2.Location = New System.Drawing.Point(8, 125)
        Me.lblLabels2.Name = "lblLabels2"
        Me.lblLabels2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels2.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels2.TabIndex = 4
        Me.lblLabels2.Text = "Apellido:"
        '
        'lblLabels1
        '
        Me.lblLabels1.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels1.Location = New System.Drawing.Point(8, 103)
        Me.lblLabels1.Name = "lblLabels1"
        Me.lblLabels1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels1.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels1.TabIndex = 2
        Me.lblLabels1.Text = "Nombre:"
        '
        'lblLabels0
        '
        Me.lblLabels0.BackColor = System.Drawing.SystemColors.Control
        Me.lblLabels0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabels0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels0.Location = New System.Drawing.Point(8, 82)
        Me.lblLabels0.Name = "lblLabels0"
        Me.lblLabels0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabels0.Size = New System.Drawing.Size(121, 17)
        Me.lblLabels0.TabIndex = 0
        Me.lblLabels0.Text = "Código:"
        '
        'JrBtnNet13
        '
        Me.JrBtnNet13.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Plano
        Me.JrBtnNet13.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BordeEsquinaMixto = True
        Me.JrBtnNet13.BotonBisel = CType(1, Short)
        Me.JrBtnNet13.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.MarcoNulo
        Me.JrBtnNet13.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet13.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet13.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet13.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet13.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.JrBtnNet13.BotRedondeo = CType(0, Short)
        Me.JrBtnNet13.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet13.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Si
        Me.JrBtnNet13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.Función = JRBtnNets.JRBtnNet.FuncConstants.FUNC_BOTON
        Me.JrBtnNet13.Location = New System.Drawing.Point(0, 0)
        Me.JrBtnNet13.Name = "JrBtnNet13"
        Me.JrBtnNet13.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet13.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet13.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet13.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.YCentro
        Me.JrBtnNet13.ShapeAlto = CType(60, Short)
        Me.JrBtnNet13.ShapeAncho = CType(180, Short)
        Me.JrBtnNet13.ShapeBorde = CType(1, Short)
        Me.JrBtnNet13.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solida
        Me.JrBtnNet13.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet13.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Punteado
        Me.JrBtnNet13.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectángulo
        Me.JrBtnNet13.Size = New System.Drawing.Size(619, 36)
        Me.JrBtnNet13.T3D = JRBtnNets.JRBtnNet.TextConstants.TextoEspejo
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 108
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCentroAlineado
        Me.JrBtnNet13.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextCentroAlineado
        Me.JrBtnNet13.Texto = "ABM Vendedores"
        Me.JrBtnNet13.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet13.TextoFadeX = CType(0, Short)
        Me.JrBtnNet13.TextoFadeY = CType(0, Short)
        Me.JrBtnNet13.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet13.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet13.TextoOrwide = CType(0, Short)
        Me.JrBtnNet13.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.UpDown_off
        Me.JrBtnNet13.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Plano
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.MarcoNulo
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Diagonal
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Si
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.FUNC_BOTON
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 435)
        Me.JrBtnNet14.Name = "JrBtnNet14"
        Me.JrBtnNet14.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet14.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet14.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet14.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.YCentro
        Me.JrBtnNet14.ShapeAlto = CType(60, Short)
        Me.JrBtnNet14.ShapeAncho = CType(180, Short)
        Me.JrBtnNet14.ShapeBorde = CType(1, Short)
        Me.JrBtnNet14.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solida
        Me.JrBtnNet14.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Punteado
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectángulo
        Me.JrBtnNet14.Size = New System.Drawing.Size(619, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.TextoEspejo
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 116
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCentroAlineado
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextCentroAlineado
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.UpDown_off
        Me.JrBtnNet14.Value = False
        '
        'JrBtnNet7
        '
        Me.JrBtnNet7.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Plano
        Me.JrBtnNet7.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BordeEsquinaMixto = True
        Me.JrBtnNet7.BotonBisel = CType(1, Short)
        Me.JrBtnNet7.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.MarcoNulo
        Me.JrBtnNet7.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet7.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet7.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet7.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet7.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BotonGradiente = JRBtnNets.JRBtnNet.Fade.LineaConDiagonal
        Me.JrBtnNet7.BotRedondeo = CType(0, Short)
        Me.JrBtnNet7.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Si
        Me.JrBtnNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.Función = JRBtnNets.JRBtnNet.FuncConstants.FUNC_BOTON
        Me.JrBtnNet7.Location = New System.Drawing.Point(320, 37)
        Me.JrBtnNet7.Name = "JrBtnNet7"
        Me.JrBtnNet7.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet7.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet7.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet7.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.YCentro
        Me.JrBtnNet7.ShapeAlto = CType(60, Short)
        Me.JrBtnNet7.ShapeAncho = CType(180, Short)
        Me.JrBtnNet7.ShapeBorde = CType(1, Short)
        Me.JrBtnNet7.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solida
        Me.JrBtnNet7.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Punteado
        Me.JrBtnNet7.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Rectángulo
        Me.JrBtnNet7.Size = New System.Drawing.Size(165, 36)
        Me.JrBtnNet7.T3D = JRBtnNets.JRBtnNet.TextConstants.TextoEspejo
        Me.JrBtnNet7.T3DBisel = CType(10, Short)
        Me.JrBtnNet7.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet7.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet7.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet7.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.TabIndex = 117
        Me.JrBtnNet7.Text = "JrBtnNet7"
        Me.JrBtnNet7.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCentroAlineado
        Me.JrBtnNet7.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextCentroAlineado
        Me.JrBtnNet7.Texto = "(Enter,Esc,F12)"
        Me.JrBtnNet7.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet7.TextoFadeX = CType(0, Short)
        Me.JrBtnNet7.TextoFadeY = CType(0, Short)
        Me.JrBtnNet7.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet7.TextoOrwide = CType(0, Short)
        Me.JrBtnNet7.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.UpDown_off
        Me.JrBtnNet7.Value = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(389, 83)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(69, 62)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 118
        Me.PictureBox3.TabStop = False
        '
        'Ganancia
        '
        Me.Ganancia.AcceptsReturn = True
        Me.Ganancia.BackColor = System.Drawing.SystemColors.Window
        Me.Ganancia.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ganancia.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ganancia.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Ganancia.Location = New System.Drawing.Point(136, 275)
        Me.Ganancia.MaxLength = 0
        Me.Ganancia.Name = "Ganancia"
        Me.Ganancia.ReadOnly = True
        Me.Ganancia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ganancia.Size = New System.Drawing.Size(47, 20)
        Me.Ganancia.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 275)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(121, 17)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "Ganancia %:"
        '
        'ABMVendedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(619, 476)
        Me.Controls.Add(Me.Ganancia)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.picButtons)
        Me.Controls.Add(Me.Buscar)
        Me.Controls.Add(Me.Busqueda)
        Me.Controls.Add(Me.Observaciones)
        Me.Controls.Add(Me.Contraseña)
        Me.Controls.Add(Me.NroDoc)
        Me.Controls.Add(Me.TipoDoc)
        Me.Controls.Add(Me.Turno)
        Me.Controls.Add(Me.Telefono)
        Me.Controls.Add(Me.Direccion)
        Me.Controls.Add(Me.Apellido)
        Me.Controls.Add(Me.Nombre)
        Me.Controls.Add(Me.Codigo)
        Me.Controls.Add(Me.lblLabels25)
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
        Me.Location = New System.Drawing.Point(468, 354)
        Me.Name = "ABMVendedores"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ABM Vendedores"
        Me.picButtons.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
