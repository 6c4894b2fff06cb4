<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemSel
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
    End Sub
    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    'OBSERVACIÓN: el siguiente procedimiento es necesario para el Diseñador de Windows Forms
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.BusquedaGlobal = New System.Windows.Forms.CheckBox()
        Me.JrBtnNet1 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet14 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet17 = New JRBtnNets.JRBtnNet()
        Me.JrBtnNet7 = New JRBtnNets.JRBtnNet()
        Me.BusquedaPorCodigo = New System.Windows.Forms.CheckBox()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(104, 42)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(299, 20)
        Me.Text1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Text1, "puede ingresar las primeras letras de cada palabra separadas por espacios - Luego" & _
        " de Enter")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(85, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Búsqueda:"
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.AllowUserToDeleteRows = False
        Me.DataGrid1.AllowUserToOrderColumns = True
        Me.DataGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid1.Location = New System.Drawing.Point(12, 102)
        Me.DataGrid1.MultiSelect = False
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid1.Size = New System.Drawing.Size(970, 422)
        Me.DataGrid1.TabIndex = 7
        '
        'BusquedaGlobal
        '
        Me.BusquedaGlobal.AutoSize = True
        Me.BusquedaGlobal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BusquedaGlobal.Location = New System.Drawing.Point(43, 72)
        Me.BusquedaGlobal.Name = "BusquedaGlobal"
        Me.BusquedaGlobal.Size = New System.Drawing.Size(148, 17)
        Me.BusquedaGlobal.TabIndex = 83
        Me.BusquedaGlobal.Text = "Búsqueda Global (F1)"
        Me.BusquedaGlobal.UseVisualStyleBackColor = True
        '
        'JrBtnNet1
        '
        Me.JrBtnNet1.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Ninguno
        Me.JrBtnNet1.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BordeEsquinaMixto = True
        Me.JrBtnNet1.BotonBisel = CType(1, Short)
        Me.JrBtnNet1.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Ninguno
        Me.JrBtnNet1.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet1.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet1.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet1.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet1.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.BotonGradiente = JRBtnNets.JRBtnNet.Fade.UpSombra
        Me.JrBtnNet1.BotRedondeo = CType(0, Short)
        Me.JrBtnNet1.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet1.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Ninguno
        Me.JrBtnNet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JrBtnNet1.Location = New System.Drawing.Point(0, 0)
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
        Me.JrBtnNet1.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Linea_clara_Ver
        Me.JrBtnNet1.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Reccuadrada
        Me.JrBtnNet1.Size = New System.Drawing.Size(994, 36)
        Me.JrBtnNet1.T3D = JRBtnNets.JRBtnNet.TextConstants.Metal
        Me.JrBtnNet1.T3DBisel = CType(10, Short)
        Me.JrBtnNet1.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet1.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet1.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet1.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet1.TabIndex = 114
        Me.JrBtnNet1.Text = "JrBtnNet1"
        Me.JrBtnNet1.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet1.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet1.Texto = ""
        Me.JrBtnNet1.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet1.TextoFadeX = CType(0, Short)
        Me.JrBtnNet1.TextoFadeY = CType(0, Short)
        Me.JrBtnNet1.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet1.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet1.TextoOrwide = CType(0, Short)
        Me.JrBtnNet1.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Bajo
        Me.JrBtnNet1.Value = False
        '
        'JrBtnNet14
        '
        Me.JrBtnNet14.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Ninguno
        Me.JrBtnNet14.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BordeEsquinaMixto = True
        Me.JrBtnNet14.BotonBisel = CType(1, Short)
        Me.JrBtnNet14.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Ninguno
        Me.JrBtnNet14.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet14.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet14.BotonColor1 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet14.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet14.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.BotonGradiente = JRBtnNets.JRBtnNet.Fade.UpSombra
        Me.JrBtnNet14.BotRedondeo = CType(0, Short)
        Me.JrBtnNet14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JrBtnNet14.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Ninguno
        Me.JrBtnNet14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JrBtnNet14.Location = New System.Drawing.Point(0, 530)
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
        Me.JrBtnNet14.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Linea_clara_Ver
        Me.JrBtnNet14.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Reccuadrada
        Me.JrBtnNet14.Size = New System.Drawing.Size(994, 41)
        Me.JrBtnNet14.T3D = JRBtnNets.JRBtnNet.TextConstants.Metal
        Me.JrBtnNet14.T3DBisel = CType(10, Short)
        Me.JrBtnNet14.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet14.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet14.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet14.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet14.TabIndex = 122
        Me.JrBtnNet14.Text = "JrBtnNet14"
        Me.JrBtnNet14.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet14.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet14.Texto = ""
        Me.JrBtnNet14.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet14.TextoFadeX = CType(0, Short)
        Me.JrBtnNet14.TextoFadeY = CType(0, Short)
        Me.JrBtnNet14.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet14.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet14.TextoOrwide = CType(0, Short)
        Me.JrBtnNet14.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.A_sombra
        Me.JrBtnNet14.Value = False
        '
        'JrBtnNet17
        '
        Me.JrBtnNet17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JrBtnNet17.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Ninguno
        Me.JrBtnNet17.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.BordeEsquinaMixto = True
        Me.JrBtnNet17.BotonBisel = CType(1, Short)
        Me.JrBtnNet17.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Ninguno
        Me.JrBtnNet17.BotonBordeBisel = CType(1, Short)
        Me.JrBtnNet17.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet17.BotonColor1 = System.Drawing.Color.White
        Me.JrBtnNet17.BotonColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JrBtnNet17.BotonColor3 = System.Drawing.Color.Silver
        Me.JrBtnNet17.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Left
        Me.JrBtnNet17.BotRedondeo = CType(2, Short)
        Me.JrBtnNet17.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Rect
        Me.JrBtnNet17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JrBtnNet17.Location = New System.Drawing.Point(625, 53)
        Me.JrBtnNet17.Name = "JrBtnNet17"
        Me.JrBtnNet17.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet17.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet17.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet17.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet17.ShapeAlto = CType(60, Short)
        Me.JrBtnNet17.ShapeAncho = CType(180, Short)
        Me.JrBtnNet17.ShapeBorde = CType(1, Short)
        Me.JrBtnNet17.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet17.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Linea_clara_Ver
        Me.JrBtnNet17.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Reccuadrada
        Me.JrBtnNet17.Size = New System.Drawing.Size(357, 43)
        Me.JrBtnNet17.T3D = CType(3, JRBtnNets.JRBtnNet.TextConstants)
        Me.JrBtnNet17.T3DBisel = CType(10, Short)
        Me.JrBtnNet17.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet17.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet17.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet17.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.TabIndex = 123
        Me.JrBtnNet17.Text = "JrBtnNet13"
        Me.JrBtnNet17.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet17.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet17.Texto = "Registro: 0 de 0"
        Me.JrBtnNet17.TextoColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet17.TextoFadeX = CType(0, Short)
        Me.JrBtnNet17.TextoFadeY = CType(0, Short)
        Me.JrBtnNet17.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet17.TextoOrwide = CType(0, Short)
        Me.JrBtnNet17.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.A_sombra
        Me.JrBtnNet17.Value = False
        '
        'JrBtnNet7
        '
        Me.JrBtnNet7.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.Ninguno
        Me.JrBtnNet7.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BordeEsquinaMixto = True
        Me.JrBtnNet7.BotonBisel = CType(1, Short)
        Me.JrBtnNet7.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.Ninguno
        Me.JrBtnNet7.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet7.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet7.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet7.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet7.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.BotonGradiente = JRBtnNets.JRBtnNet.Fade.Left
        Me.JrBtnNet7.BotRedondeo = CType(0, Short)
        Me.JrBtnNet7.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.Ninguno
        Me.JrBtnNet7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.Función = JRBtnNets.JRBtnNet.FuncConstants.Ninguno
        Me.JrBtnNet7.Location = New System.Drawing.Point(402, 31)
        Me.JrBtnNet7.Name = "JrBtnNet7"
        Me.JrBtnNet7.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet7.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet7.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.Centro
        Me.JrBtnNet7.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.Centro
        Me.JrBtnNet7.ShapeAlto = CType(60, Short)
        Me.JrBtnNet7.ShapeAncho = CType(180, Short)
        Me.JrBtnNet7.ShapeBorde = CType(1, Short)
        Me.JrBtnNet7.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.Solido
        Me.JrBtnNet7.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet7.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.Linea_clara_Ver
        Me.JrBtnNet7.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Reccuadrada
        Me.JrBtnNet7.Size = New System.Drawing.Size(217, 36)
        Me.JrBtnNet7.T3D = JRBtnNets.JRBtnNet.TextConstants.Metal
        Me.JrBtnNet7.T3DBisel = CType(10, Short)
        Me.JrBtnNet7.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet7.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet7.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet7.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet7.TabIndex = 124
        Me.JrBtnNet7.Text = "JrBtnNet7"
        Me.JrBtnNet7.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Centro
        Me.JrBtnNet7.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Centro
        Me.JrBtnNet7.Texto = "(Enter,Esc,F1,F2,F12)"
        Me.JrBtnNet7.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet7.TextoFadeX = CType(0, Short)
        Me.JrBtnNet7.TextoFadeY = CType(0, Short)
        Me.JrBtnNet7.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet7.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.Normal
        Me.JrBtnNet7.TextoOrwide = CType(0, Short)
        Me.JrBtnNet7.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.A_sombra
        Me.JrBtnNet7.Value = False
        '
        'BusquedaPorCodigo
        '
        Me.BusquedaPorCodigo.AutoSize = True
        Me.BusquedaPorCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BusquedaPorCodigo.Location = New System.Drawing.Point(195, 72)
        Me.BusquedaPorCodigo.Name = "BusquedaPorCodigo"
        Me.BusquedaPorCodigo.Size = New System.Drawing.Size(174, 17)
        Me.BusquedaPorCodigo.TabIndex = 125
        Me.BusquedaPorCodigo.Text = "Búsqueda Por Código (F2)"
        Me.BusquedaPorCodigo.UseVisualStyleBackColor = True
        '
        'ItemSel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(994, 571)
        Me.Controls.Add(Me.BusquedaPorCodigo)
        Me.Controls.Add(Me.JrBtnNet14)
        Me.Controls.Add(Me.JrBtnNet1)
        Me.Controls.Add(Me.BusquedaGlobal)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.JrBtnNet7)
        Me.Controls.Add(Me.JrBtnNet17)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(225, 201)
        Me.MinimizeBox = False
        Me.Name = "ItemSel"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents BusquedaGlobal As System.Windows.Forms.CheckBox
    Friend WithEvents JrBtnNet1 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet14 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet17 As JRBtnNets.JRBtnNet
    Friend WithEvents JrBtnNet7 As JRBtnNets.JRBtnNet
    Friend WithEvents BusquedaPorCodigo As System.Windows.Forms.CheckBox
#End Region 
End Class
