<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigComercio
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents RazonSocialTextBox As System.Windows.Forms.TextBox
	Friend WithEvents DireccionTextBox As System.Windows.Forms.TextBox
	Friend WithEvents LocalidadTextBox As System.Windows.Forms.TextBox
	Friend WithEvents ProvinciaTextBox As System.Windows.Forms.TextBox
	Friend WithEvents CodPostalTextBox As System.Windows.Forms.TextBox
	Friend WithEvents TelefonoTextBox As System.Windows.Forms.TextBox
	Friend WithEvents CondIVATextBox As System.Windows.Forms.TextBox
	Friend WithEvents NroDeCUITTextBox As System.Windows.Forms.TextBox
	Friend WithEvents NroIngresosBrutosTextBox As System.Windows.Forms.TextBox
	Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
	Friend WithEvents SucursalTextBox As System.Windows.Forms.TextBox
    Public WithEvents picButtons As System.Windows.Forms.Panel
    Public WithEvents cmdModif As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdRefresh As System.Windows.Forms.Button
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdUpdate As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents JrBtnNet13 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet12 As JRBtnNets.JRBtnNet
    Public WithEvents Button6 As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CondIVALabel As System.Windows.Forms.Label
    Friend WithEvents NroDeCUITLabel As System.Windows.Forms.Label
    Public WithEvents Salir As System.Windows.Forms.Button

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.NroDeCUITLabel = New System.Windows.Forms.Label()
        Me.CondIVALabel = New System.Windows.Forms.Label()
        Me.RazonSocialTextBox = New System.Windows.Forms.TextBox()
        Me.DireccionTextBox = New System.Windows.Forms.TextBox()
        Me.LocalidadTextBox = New System.Windows.Forms.TextBox()
        Me.ProvinciaTextBox = New System.Windows.Forms.TextBox()
        Me.CodPostalTextBox = New System.Windows.Forms.TextBox()
        Me.TelefonoTextBox = New System.Windows.Forms.TextBox()
        Me.CondIVATextBox = New System.Windows.Forms.TextBox()
        Me.NroDeCUITTextBox = New System.Windows.Forms.TextBox()
        Me.NroIngresosBrutosTextBox = New System.Windows.Forms.TextBox()
        Me.EmailTextBox = New System.Windows.Forms.TextBox()
        Me.SucursalTextBox = New System.Windows.Forms.TextBox()
        Me.picButtons = New System.Windows.Forms.Panel()
        Me.cmdModif = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.JrBtnNet13 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet12 = New JRBtnNets.JRBtnNet()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Salir = New System.Windows.Forms.Button()
        Dim RazonSocialLabel As System.Windows.Forms.Label
        Dim DireccionLabel As System.Windows.Forms.Label
        Dim LocalidadLabel As System.Windows.Forms.Label
        Dim ProvinciaLabel As System.Windows.Forms.Label
        Dim CodPostalLabel As System.Windows.Forms.Label
        Dim TelefonoLabel As System.Windows.Forms.Label
        Dim NroIngresosBrutosLabel As System.Windows.Forms.Label
        Dim EmailLabel As System.Windows.Forms.Label
        Dim SucursalLabel As System.Windows.Forms.Label
        RazonSocialLabel = New System.Windows.Forms.Label()
        DireccionLabel = New System.Windows.Forms.Label()
        LocalidadLabel = New System.Windows.Forms.Label()
        ProvinciaLabel = New System.Windows.Forms.Label()
        CodPostalLabel = New System.Windows.Forms.Label()
        TelefonoLabel = New System.Windows.Forms.Label()
        NroIngresosBrutosLabel = New System.Windows.Forms.Label()
        EmailLabel = New System.Windows.Forms.Label()
        SucursalLabel = New System.Windows.Forms.Label()
        Me.picButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'RazonSocialLabel
        '
        RazonSocialLabel.AutoSize = True
        RazonSocialLabel.Location = New System.Drawing.Point(23, 58)
        RazonSocialLabel.Name = "RazonSocialLabel"
        RazonSocialLabel.Size = New System.Drawing.Size(73, 13)
        RazonSocialLabel.TabIndex = 1
        RazonSocialLabel.Text = "Razón Social:"
        '
        'DireccionLabel
        '
        DireccionLabel.AutoSize = True
        DireccionLabel.Location = New System.Drawing.Point(23, 84)
        DireccionLabel.Name = "DireccionLabel"
        DireccionLabel.Size = New System.Drawing.Size(55, 13)
        DireccionLabel.TabIndex = 3
        DireccionLabel.Text = "Dirección:"
        '
        'LocalidadLabel
        '
        LocalidadLabel.AutoSize = True
        LocalidadLabel.Location = New System.Drawing.Point(23, 110)
        LocalidadLabel.Name = "LocalidadLabel"
        LocalidadLabel.Size = New System.Drawing.Size(56, 13)
        LocalidadLabel.TabIndex = 5
        LocalidadLabel.Text = "Localidad:"
        '
        'ProvinciaLabel
        '
        ProvinciaLabel.AutoSize = True
        ProvinciaLabel.Location = New System.Drawing.Point(23, 136)
        ProvinciaLabel.Name = "ProvinciaLabel"
        ProvinciaLabel.Size = New System.Drawing.Size(54, 13)
        ProvinciaLabel.TabIndex = 7
        ProvinciaLabel.Text = "Provincia:"
        '
        'CodPostalLabel
        '
        CodPostalLabel.AutoSize = True
        CodPostalLabel.Location = New System.Drawing.Point(23, 162)
        CodPostalLabel.Name = "CodPostalLabel"
        CodPostalLabel.Size = New System.Drawing.Size(61, 13)
        CodPostalLabel.TabIndex = 9
        CodPostalLabel.Text = "Cód Postal:"
        '
        'TelefonoLabel
        '
        TelefonoLabel.AutoSize = True
        TelefonoLabel.Location = New System.Drawing.Point(23, 188)
        TelefonoLabel.Name = "TelefonoLabel"
        TelefonoLabel.Size = New System.Drawing.Size(52, 13)
        TelefonoLabel.TabIndex = 11
        TelefonoLabel.Text = "Teléfono:"
        '
        'NroIngresosBrutosLabel
        '
        NroIngresosBrutosLabel.AutoSize = True
        NroIngresosBrutosLabel.Location = New System.Drawing.Point(23, 266)
        NroIngresosBrutosLabel.Name = "NroIngresosBrutosLabel"
        NroIngresosBrutosLabel.Size = New System.Drawing.Size(103, 13)
        NroIngresosBrutosLabel.TabIndex = 17
        NroIngresosBrutosLabel.Text = "Nro Ingresos Brutos:"
        '
        'EmailLabel
        '
        EmailLabel.AutoSize = True
        EmailLabel.Location = New System.Drawing.Point(23, 292)
        EmailLabel.Name = "EmailLabel"
        EmailLabel.Size = New System.Drawing.Size(35, 13)
        EmailLabel.TabIndex = 19
        EmailLabel.Text = "Email:"
        '
        'SucursalLabel
        '
        SucursalLabel.AutoSize = True
        SucursalLabel.Location = New System.Drawing.Point(23, 318)
        SucursalLabel.Name = "SucursalLabel"
        SucursalLabel.Size = New System.Drawing.Size(51, 13)
        SucursalLabel.TabIndex = 21
        SucursalLabel.Text = "Sucursal:"
        '
        'NroDeCUITLabel
        '
        Me.NroDeCUITLabel.AutoSize = True
        Me.NroDeCUITLabel.Location = New System.Drawing.Point(23, 240)
        Me.NroDeCUITLabel.Name = "NroDeCUITLabel"
        Me.NroDeCUITLabel.Size = New System.Drawing.Size(72, 13)
        Me.NroDeCUITLabel.TabIndex = 15
        Me.NroDeCUITLabel.Text = "Nro De CUIT:"
        '
        'CondIVALabel
        '
        Me.CondIVALabel.AutoSize = True
        Me.CondIVALabel.Location = New System.Drawing.Point(23, 214)
        Me.CondIVALabel.Name = "CondIVALabel"
        Me.CondIVALabel.Size = New System.Drawing.Size(55, 13)
        Me.CondIVALabel.TabIndex = 13
        Me.CondIVALabel.Text = "Cond IVA:"
        '
        'RazonSocialTextBox
        '
        Me.RazonSocialTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RazonSocialTextBox.Location = New System.Drawing.Point(150, 55)
        Me.RazonSocialTextBox.Name = "RazonSocialTextBox"
        Me.RazonSocialTextBox.Size = New System.Drawing.Size(197, 20)
        Me.RazonSocialTextBox.TabIndex = 2
        '
        'DireccionTextBox
        '
        Me.DireccionTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DireccionTextBox.Location = New System.Drawing.Point(150, 81)
        Me.DireccionTextBox.Name = "DireccionTextBox"
        Me.DireccionTextBox.Size = New System.Drawing.Size(197, 20)
        Me.DireccionTextBox.TabIndex = 4
        '
        'LocalidadTextBox
        '
        Me.LocalidadTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LocalidadTextBox.Location = New System.Drawing.Point(150, 107)
        Me.LocalidadTextBox.Name = "LocalidadTextBox"
        Me.LocalidadTextBox.Size = New System.Drawing.Size(197, 20)
        Me.LocalidadTextBox.TabIndex = 6
        '
        'ProvinciaTextBox
        '
        Me.ProvinciaTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProvinciaTextBox.Location = New System.Drawing.Point(150, 133)
        Me.ProvinciaTextBox.Name = "ProvinciaTextBox"
        Me.ProvinciaTextBox.Size = New System.Drawing.Size(197, 20)
        Me.ProvinciaTextBox.TabIndex = 8
        '
        'CodPostalTextBox
        '
        Me.CodPostalTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CodPostalTextBox.Location = New System.Drawing.Point(150, 159)
        Me.CodPostalTextBox.Name = "CodPostalTextBox"
        Me.CodPostalTextBox.Size = New System.Drawing.Size(197, 20)
        Me.CodPostalTextBox.TabIndex = 10
        '
        'TelefonoTextBox
        '
        Me.TelefonoTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TelefonoTextBox.Location = New System.Drawing.Point(150, 185)
        Me.TelefonoTextBox.Name = "TelefonoTextBox"
        Me.TelefonoTextBox.Size = New System.Drawing.Size(197, 20)
        Me.TelefonoTextBox.TabIndex = 12
        '
        'CondIVATextBox
        '
        Me.CondIVATextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CondIVATextBox.Location = New System.Drawing.Point(150, 211)
        Me.CondIVATextBox.Name = "CondIVATextBox"
        Me.CondIVATextBox.Size = New System.Drawing.Size(37, 20)
        Me.CondIVATextBox.TabIndex = 14
        '
        'NroDeCUITTextBox
        '
        Me.NroDeCUITTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NroDeCUITTextBox.Location = New System.Drawing.Point(150, 237)
        Me.NroDeCUITTextBox.Name = "NroDeCUITTextBox"
        Me.NroDeCUITTextBox.Size = New System.Drawing.Size(197, 20)
        Me.NroDeCUITTextBox.TabIndex = 16
        '
        'NroIngresosBrutosTextBox
        '
        Me.NroIngresosBrutosTextBox.Location = New System.Drawing.Point(150, 263)
        Me.NroIngresosBrutosTextBox.Name = "NroIngresosBrutosTextBox"
        Me.NroIngresosBrutosTextBox.Size = New System.Drawing.Size(197, 20)
        Me.NroIngresosBrutosTextBox.TabIndex = 18
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Location = New System.Drawing.Point(150, 289)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(197, 20)
        Me.EmailTextBox.TabIndex = 20
        '
        'SucursalTextBox
        '
        Me.SucursalTextBox.Location = New System.Drawing.Point(150, 315)
        Me.SucursalTextBox.Name = "SucursalTextBox"
        Me.SucursalTextBox.Size = New System.Drawing.Size(197, 20)
        Me.SucursalTextBox.TabIndex = 22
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
        Me.picButtons.Location = New System.Drawing.Point(0, 410)
        Me.picButtons.Name = "picButtons"
        Me.picButtons.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picButtons.Size = New System.Drawing.Size(733, 45)
        Me.picButtons.TabIndex = 48
        Me.picButtons.TabStop = True
        Me.picButtons.Visible = False
        '
        'cmdModif
        '
        Me.cmdModif.BackColor = System.Drawing.SystemColors.Control
        Me.cmdModif.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdModif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdModif.Image = My.Resources.Resources.gtk_edit2
        Me.cmdModif.Location = New System.Drawing.Point(153, 0)
        Me.cmdModif.Name = "cmdModif"
        Me.cmdModif.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdModif.Size = New System.Drawing.Size(100, 44)
        Me.cmdModif.TabIndex = 22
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
        Me.cmdClose.Location = New System.Drawing.Point(553, 0)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(100, 44)
        Me.cmdClose.TabIndex = 20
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
        Me.cmdRefresh.Location = New System.Drawing.Point(453, 0)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRefresh.Size = New System.Drawing.Size(100, 44)
        Me.cmdRefresh.TabIndex = 19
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
        Me.cmdDelete.Location = New System.Drawing.Point(253, 0)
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
        Me.cmdUpdate.Location = New System.Drawing.Point(353, 0)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUpdate.Size = New System.Drawing.Size(100, 44)
        Me.cmdUpdate.TabIndex = 18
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
        Me.cmdAdd.Location = New System.Drawing.Point(53, 0)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(100, 44)
        Me.cmdAdd.TabIndex = 21
        Me.cmdAdd.Text = "&Agregar"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAdd.UseVisualStyleBackColor = False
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
        Me.JrBtnNet13.Size = New System.Drawing.Size(733, 36)
        Me.JrBtnNet13.T3D = CType(7, JRBtnNets.JRBtnNet.TextConstants)
        Me.JrBtnNet13.T3DBisel = CType(10, Short)
        Me.JrBtnNet13.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet13.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet13.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet13.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet13.TabIndex = 111
        Me.JrBtnNet13.Text = "JrBtnNet13"
        Me.JrBtnNet13.TextAlignX = CType(2, JRBtnNets.JRBtnNet.TextXConstants)
        Me.JrBtnNet13.TextAlignY = CType(2, JRBtnNets.JRBtnNet.TextYConstants)
        Me.JrBtnNet13.Texto = "Configuración Comercio"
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
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 455)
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
        Me.JrBtnNet14.Size = New System.Drawing.Size(733, 41)
        Me.JrBtnNet14.T3D = CType(7, JRBtnNets.JRBtnNet.TextConstants)
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 119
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
        'JrBtnNet12
        '
        Me.JrBtnNet12.Apariencia = CType(0, JRBtnNets.JRBtnNet.AparienciaConstants)
        Me.JrBtnNet12.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BordeEsquinaMixto = True
        Me.JrBtnNet12.BotonBisel = CType(1, Short)
        Me.JrBtnNet12.BotonBorde = CType(0, JRBtnNets.JRBtnNet.BorderConstants)
        Me.JrBtnNet12.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet12.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet12.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet12.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet12.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.BotonGradiente = CType(4, JRBtnNets.JRBtnNet.Fade)
        Me.JrBtnNet12.BotRedondeo = CType(0, Short)
        Me.JrBtnNet12.DrawFocus = CType(0, JRBtnNets.JRBtnNet.DrawFocusConst)
        Me.JrBtnNet12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.Función = CType(0, JRBtnNets.JRBtnNet.FuncConstants)
        Me.JrBtnNet12.Location = New System.Drawing.Point(369, 47)
        Me.JrBtnNet12.Name = "JrBtnNet12"
        Me.JrBtnNet12.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet12.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet12.ShapeAlignX = CType(2, JRBtnNets.JRBtnNet.ShapeXConstants)
        Me.JrBtnNet12.ShapeAlignY = CType(2, JRBtnNets.JRBtnNet.ShapeYConstants)
        Me.JrBtnNet12.ShapeAlto = CType(60, Short)
        Me.JrBtnNet12.ShapeAncho = CType(180, Short)
        Me.JrBtnNet12.ShapeBorde = CType(1, Short)
        Me.JrBtnNet12.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeBordeTipo = CType(0, JRBtnNets.JRBtnNet.BordeTipo)
        Me.JrBtnNet12.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet12.ShapeHatchTipo = CType(6, JRBtnNets.JRBtnNet.HatchTipo)
        Me.JrBtnNet12.ShapeTipo = CType(0, JRBtnNets.JRBtnNet.ShapeTipoConstants)
        Me.JrBtnNet12.Size = New System.Drawing.Size(118, 36)
        Me.JrBtnNet12.T3D = CType(7, JRBtnNets.JRBtnNet.TextConstants)
        Me.JrBtnNet12.T3DBisel = CType(10, Short)
        Me.JrBtnNet12.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet12.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet12.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet12.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet12.TabIndex = 120
        Me.JrBtnNet12.Text = "JrBtnNet12"
        Me.JrBtnNet12.TextAlignX = CType(2, JRBtnNets.JRBtnNet.TextXConstants)
        Me.JrBtnNet12.TextAlignY = CType(2, JRBtnNets.JRBtnNet.TextYConstants)
        Me.JrBtnNet12.Texto = "(Enter,F12)"
        Me.JrBtnNet12.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet12.TextoFadeX = CType(0, Short)
        Me.JrBtnNet12.TextoFadeY = CType(0, Short)
        Me.JrBtnNet12.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet12.TextoOrientado = CType(0, JRBtnNets.JRBtnNet.TextoOrientacion)
        Me.JrBtnNet12.TextoOrwide = CType(0, Short)
        Me.JrBtnNet12.UpDownEfect = CType(2, JRBtnNets.JRBtnNet.UpDownConstants)
        Me.JrBtnNet12.Value = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button6.Enabled = False
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button6.Location = New System.Drawing.Point(380, 209)
        Me.Button6.Name = "Button6"
        Me.Button6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button6.Size = New System.Drawing.Size(35, 21)
        Me.Button6.TabIndex = 171
        Me.Button6.Text = "?"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(193, 211)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(181, 19)
        Me.Label5.TabIndex = 172
        '
        'Salir
        '
        Me.Salir.BackColor = System.Drawing.SystemColors.Control
        Me.Salir.Cursor = System.Windows.Forms.Cursors.Default
        Me.Salir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Salir.Image = My.Resources.Resources.exit2
        Me.Salir.Location = New System.Drawing.Point(305, 360)
        Me.Salir.Name = "Salir"
        Me.Salir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Salir.Size = New System.Drawing.Size(100, 44)
        Me.Salir.TabIndex = 173
        Me.Salir.Text = "&Salir"
        Me.Salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Salir.UseVisualStyleBackColor = False
        '
        'ConfigComercio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(733, 496)
        Me.Controls.Add(Me.Salir)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.JrBtnNet12)
        Me.Controls.Add(Me.JrBtnNet13)
        Me.Controls.Add(Me.picButtons)
        Me.Controls.Add(RazonSocialLabel)
        Me.Controls.Add(Me.RazonSocialTextBox)
        Me.Controls.Add(DireccionLabel)
        Me.Controls.Add(Me.DireccionTextBox)
        Me.Controls.Add(LocalidadLabel)
        Me.Controls.Add(Me.LocalidadTextBox)
        Me.Controls.Add(ProvinciaLabel)
        Me.Controls.Add(Me.ProvinciaTextBox)
        Me.Controls.Add(CodPostalLabel)
        Me.Controls.Add(Me.CodPostalTextBox)
        Me.Controls.Add(TelefonoLabel)
        Me.Controls.Add(Me.TelefonoTextBox)
        Me.Controls.Add(Me.CondIVALabel)
        Me.Controls.Add(Me.CondIVATextBox)
        Me.Controls.Add(Me.NroDeCUITLabel)
        Me.Controls.Add(Me.NroDeCUITTextBox)
        Me.Controls.Add(NroIngresosBrutosLabel)
        Me.Controls.Add(Me.NroIngresosBrutosTextBox)
        Me.Controls.Add(EmailLabel)
        Me.Controls.Add(Me.EmailTextBox)
        Me.Controls.Add(SucursalLabel)
        Me.Controls.Add(Me.SucursalTextBox)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.KeyPreview = True
        Me.Name = "ConfigComercio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuración Comercio"
        Me.picButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
