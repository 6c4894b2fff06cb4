<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmComandosFiscales
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents PrinterFiscal1 As PelviZo.PrinterFiscal

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.ComandosFiscales = New System.Windows.Forms.ToolStripMenuItem()
        Me.EpsonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditoriaFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteTotalGeneralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteDetalladoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditoriaZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteTotalGeneralToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteDetalladoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CierreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirReporteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoImprimeReporteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CierreZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CierreXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbreCajaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.HasarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CierreDeJornadaFiscalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteZToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteDeAuditoriaPorFechasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteTotalGeneralToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteDetalladoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteDeAuditoriaPorNúmeroDeZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteTotalGeneralToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteDetalladoToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteDeRegistroDiarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportePorNúmeroDeZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportePorFechaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaDeMemoriaDeTrabajoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CapacidadRestanteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IniciarInformaciónDeIVAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformeAcumuladoDiarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformeÚltimoDocumentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContinuarInformaciónDeIVAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbreCajaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Salir = New System.Windows.Forms.ToolStripMenuItem()
        Me.JrBtnNet10 = New JRBtnNets.JRBtnNet()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComandosFiscales, Me.Salir})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(329, 24)
        Me.MainMenu1.TabIndex = 15
        '
        'ComandosFiscales
        '
        Me.ComandosFiscales.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EpsonToolStripMenuItem, Me.ToolStripSeparator5, Me.HasarToolStripMenuItem})
        Me.ComandosFiscales.Name = "ComandosFiscales"
        Me.ComandosFiscales.Size = New System.Drawing.Size(120, 20)
        Me.ComandosFiscales.Text = "Comandos &Fiscales"
        '
        'EpsonToolStripMenuItem
        '
        Me.EpsonToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AuditoriaFToolStripMenuItem, Me.AuditoriaZToolStripMenuItem, Me.CierreToolStripMenuItem, Me.CierreZToolStripMenuItem, Me.CierreXToolStripMenuItem, Me.AbreCajaToolStripMenuItem})
        Me.EpsonToolStripMenuItem.Name = "EpsonToolStripMenuItem"
        Me.EpsonToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.EpsonToolStripMenuItem.Text = "Epson"
        '
        'AuditoriaFToolStripMenuItem
        '
        Me.AuditoriaFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReporteTotalGeneralToolStripMenuItem, Me.ReporteDetalladoToolStripMenuItem})
        Me.AuditoriaFToolStripMenuItem.Name = "AuditoriaFToolStripMenuItem"
        Me.AuditoriaFToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.AuditoriaFToolStripMenuItem.Text = "Auditoria F"
        '
        'ReporteTotalGeneralToolStripMenuItem
        '
        Me.ReporteTotalGeneralToolStripMenuItem.Name = "ReporteTotalGeneralToolStripMenuItem"
        Me.ReporteTotalGeneralToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ReporteTotalGeneralToolStripMenuItem.Text = "Reporte total general "
        '
        'ReporteDetalladoToolStripMenuItem
        '
        Me.ReporteDetalladoToolStripMenuItem.Name = "ReporteDetalladoToolStripMenuItem"
        Me.ReporteDetalladoToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ReporteDetalladoToolStripMenuItem.Text = "Reporte detallado"
        '
        'AuditoriaZToolStripMenuItem
        '
        Me.AuditoriaZToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReporteTotalGeneralToolStripMenuItem1, Me.ReporteDetalladoToolStripMenuItem1})
        Me.AuditoriaZToolStripMenuItem.Name = "AuditoriaZToolStripMenuItem"
        Me.AuditoriaZToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.AuditoriaZToolStripMenuItem.Text = "Auditoria Z"
        '
        'ReporteTotalGeneralToolStripMenuItem1
        '
        Me.ReporteTotalGeneralToolStripMenuItem1.Name = "ReporteTotalGeneralToolStripMenuItem1"
        Me.ReporteTotalGeneralToolStripMenuItem1.Size = New System.Drawing.Size(187, 22)
        Me.ReporteTotalGeneralToolStripMenuItem1.Text = "Reporte total general "
        '
        'ReporteDetalladoToolStripMenuItem1
        '
        Me.ReporteDetalladoToolStripMenuItem1.Name = "ReporteDetalladoToolStripMenuItem1"
        Me.ReporteDetalladoToolStripMenuItem1.Size = New System.Drawing.Size(187, 22)
        Me.ReporteDetalladoToolStripMenuItem1.Text = "Reporte detallado"
        '
        'CierreToolStripMenuItem
        '
        Me.CierreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimirReporteToolStripMenuItem, Me.NoImprimeReporteToolStripMenuItem})
        Me.CierreToolStripMenuItem.Name = "CierreToolStripMenuItem"
        Me.CierreToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CierreToolStripMenuItem.Text = "Cierre Jornada Fiscal"
        '
        'ImprimirReporteToolStripMenuItem
        '
        Me.ImprimirReporteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReporteZToolStripMenuItem, Me.ReporteXToolStripMenuItem})
        Me.ImprimirReporteToolStripMenuItem.Name = "ImprimirReporteToolStripMenuItem"
        Me.ImprimirReporteToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ImprimirReporteToolStripMenuItem.Text = " Imprimir reporte "
        '
        'ReporteZToolStripMenuItem
        '
        Me.ReporteZToolStripMenuItem.Name = "ReporteZToolStripMenuItem"
        Me.ReporteZToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.ReporteZToolStripMenuItem.Text = "Reporte Z"
        '
        'ReporteXToolStripMenuItem
        '
        Me.ReporteXToolStripMenuItem.Name = "ReporteXToolStripMenuItem"
        Me.ReporteXToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.ReporteXToolStripMenuItem.Text = "Reporte X"
        '
        'NoImprimeReporteToolStripMenuItem
        '
        Me.NoImprimeReporteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZToolStripMenuItem, Me.XToolStripMenuItem})
        Me.NoImprimeReporteToolStripMenuItem.Name = "NoImprimeReporteToolStripMenuItem"
        Me.NoImprimeReporteToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.NoImprimeReporteToolStripMenuItem.Text = "No imprime reporte"
        '
        'ZToolStripMenuItem
        '
        Me.ZToolStripMenuItem.Name = "ZToolStripMenuItem"
        Me.ZToolStripMenuItem.Size = New System.Drawing.Size(81, 22)
        Me.ZToolStripMenuItem.Text = "Z"
        '
        'XToolStripMenuItem
        '
        Me.XToolStripMenuItem.Name = "XToolStripMenuItem"
        Me.XToolStripMenuItem.Size = New System.Drawing.Size(81, 22)
        Me.XToolStripMenuItem.Text = "X"
        '
        'CierreZToolStripMenuItem
        '
        Me.CierreZToolStripMenuItem.Name = "CierreZToolStripMenuItem"
        Me.CierreZToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CierreZToolStripMenuItem.Text = "Cierre Z"
        '
        'CierreXToolStripMenuItem
        '
        Me.CierreXToolStripMenuItem.Name = "CierreXToolStripMenuItem"
        Me.CierreXToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CierreXToolStripMenuItem.Text = "Cierre X"
        '
        'AbreCajaToolStripMenuItem
        '
        Me.AbreCajaToolStripMenuItem.Name = "AbreCajaToolStripMenuItem"
        Me.AbreCajaToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.AbreCajaToolStripMenuItem.Text = "Abre Caja"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(103, 6)
        '
        'HasarToolStripMenuItem
        '
        Me.HasarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CierreDeJornadaFiscalToolStripMenuItem, Me.ReporteDeAuditoriaPorFechasToolStripMenuItem, Me.ReporteDeAuditoriaPorNúmeroDeZToolStripMenuItem, Me.ReporteDeRegistroDiarioToolStripMenuItem, Me.ConsultaDeMemoriaDeTrabajoToolStripMenuItem, Me.CapacidadRestanteToolStripMenuItem, Me.IniciarInformaciónDeIVAToolStripMenuItem, Me.ContinuarInformaciónDeIVAToolStripMenuItem, Me.AbreCajaToolStripMenuItem1})
        Me.HasarToolStripMenuItem.Name = "HasarToolStripMenuItem"
        Me.HasarToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.HasarToolStripMenuItem.Text = "Hasar"
        '
        'CierreDeJornadaFiscalToolStripMenuItem
        '
        Me.CierreDeJornadaFiscalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReporteZToolStripMenuItem1, Me.ReporteXToolStripMenuItem1})
        Me.CierreDeJornadaFiscalToolStripMenuItem.Name = "CierreDeJornadaFiscalToolStripMenuItem"
        Me.CierreDeJornadaFiscalToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.CierreDeJornadaFiscalToolStripMenuItem.Text = "Cierre de jornada fiscal"
        '
        'ReporteZToolStripMenuItem1
        '
        Me.ReporteZToolStripMenuItem1.Name = "ReporteZToolStripMenuItem1"
        Me.ReporteZToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.ReporteZToolStripMenuItem1.Text = "Reporte Z"
        '
        'ReporteXToolStripMenuItem1
        '
        Me.ReporteXToolStripMenuItem1.Name = "ReporteXToolStripMenuItem1"
        Me.ReporteXToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.ReporteXToolStripMenuItem1.Text = "Reporte X"
        '
        'ReporteDeAuditoriaPorFechasToolStripMenuItem
        '
        Me.ReporteDeAuditoriaPorFechasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReporteTotalGeneralToolStripMenuItem2, Me.ReporteDetalladoToolStripMenuItem2})
        Me.ReporteDeAuditoriaPorFechasToolStripMenuItem.Name = "ReporteDeAuditoriaPorFechasToolStripMenuItem"
        Me.ReporteDeAuditoriaPorFechasToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ReporteDeAuditoriaPorFechasToolStripMenuItem.Text = "Reporte de auditoria por fechas"
        '
        'ReporteTotalGeneralToolStripMenuItem2
        '
        Me.ReporteTotalGeneralToolStripMenuItem2.Name = "ReporteTotalGeneralToolStripMenuItem2"
        Me.ReporteTotalGeneralToolStripMenuItem2.Size = New System.Drawing.Size(187, 22)
        Me.ReporteTotalGeneralToolStripMenuItem2.Text = "Reporte total general "
        '
        'ReporteDetalladoToolStripMenuItem2
        '
        Me.ReporteDetalladoToolStripMenuItem2.Name = "ReporteDetalladoToolStripMenuItem2"
        Me.ReporteDetalladoToolStripMenuItem2.Size = New System.Drawing.Size(187, 22)
        Me.ReporteDetalladoToolStripMenuItem2.Text = "Reporte detallado"
        '
        'ReporteDeAuditoriaPorNúmeroDeZToolStripMenuItem
        '
        Me.ReporteDeAuditoriaPorNúmeroDeZToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReporteTotalGeneralToolStripMenuItem3, Me.ReporteDetalladoToolStripMenuItem3})
        Me.ReporteDeAuditoriaPorNúmeroDeZToolStripMenuItem.Name = "ReporteDeAuditoriaPorNúmeroDeZToolStripMenuItem"
        Me.ReporteDeAuditoriaPorNúmeroDeZToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ReporteDeAuditoriaPorNúmeroDeZToolStripMenuItem.Text = "Reporte de auditoria por número de Z"
        '
        'ReporteTotalGeneralToolStripMenuItem3
        '
        Me.ReporteTotalGeneralToolStripMenuItem3.Name = "ReporteTotalGeneralToolStripMenuItem3"
        Me.ReporteTotalGeneralToolStripMenuItem3.Size = New System.Drawing.Size(187, 22)
        Me.ReporteTotalGeneralToolStripMenuItem3.Text = "Reporte total general "
        '
        'ReporteDetalladoToolStripMenuItem3
        '
        Me.ReporteDetalladoToolStripMenuItem3.Name = "ReporteDetalladoToolStripMenuItem3"
        Me.ReporteDetalladoToolStripMenuItem3.Size = New System.Drawing.Size(187, 22)
        Me.ReporteDetalladoToolStripMenuItem3.Text = "Reporte detallado"
        '
        'ReporteDeRegistroDiarioToolStripMenuItem
        '
        Me.ReporteDeRegistroDiarioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportePorNúmeroDeZToolStripMenuItem, Me.ReportePorFechaToolStripMenuItem})
        Me.ReporteDeRegistroDiarioToolStripMenuItem.Name = "ReporteDeRegistroDiarioToolStripMenuItem"
        Me.ReporteDeRegistroDiarioToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ReporteDeRegistroDiarioToolStripMenuItem.Text = "Reporte de registro diario"
        '
        'ReportePorNúmeroDeZToolStripMenuItem
        '
        Me.ReportePorNúmeroDeZToolStripMenuItem.Name = "ReportePorNúmeroDeZToolStripMenuItem"
        Me.ReportePorNúmeroDeZToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ReportePorNúmeroDeZToolStripMenuItem.Text = "Reporte por número de Z"
        '
        'ReportePorFechaToolStripMenuItem
        '
        Me.ReportePorFechaToolStripMenuItem.Name = "ReportePorFechaToolStripMenuItem"
        Me.ReportePorFechaToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ReportePorFechaToolStripMenuItem.Text = "Reporte por fecha"
        '
        'ConsultaDeMemoriaDeTrabajoToolStripMenuItem
        '
        Me.ConsultaDeMemoriaDeTrabajoToolStripMenuItem.Name = "ConsultaDeMemoriaDeTrabajoToolStripMenuItem"
        Me.ConsultaDeMemoriaDeTrabajoToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ConsultaDeMemoriaDeTrabajoToolStripMenuItem.Text = "Consulta de memoria de trabajo"
        '
        'CapacidadRestanteToolStripMenuItem
        '
        Me.CapacidadRestanteToolStripMenuItem.Name = "CapacidadRestanteToolStripMenuItem"
        Me.CapacidadRestanteToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.CapacidadRestanteToolStripMenuItem.Text = "Capacidad restante"
        '
        'IniciarInformaciónDeIVAToolStripMenuItem
        '
        Me.IniciarInformaciónDeIVAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InformeAcumuladoDiarioToolStripMenuItem, Me.InformeÚltimoDocumentoToolStripMenuItem})
        Me.IniciarInformaciónDeIVAToolStripMenuItem.Name = "IniciarInformaciónDeIVAToolStripMenuItem"
        Me.IniciarInformaciónDeIVAToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.IniciarInformaciónDeIVAToolStripMenuItem.Text = "Iniciar información de IVA"
        '
        'InformeAcumuladoDiarioToolStripMenuItem
        '
        Me.InformeAcumuladoDiarioToolStripMenuItem.Name = "InformeAcumuladoDiarioToolStripMenuItem"
        Me.InformeAcumuladoDiarioToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.InformeAcumuladoDiarioToolStripMenuItem.Text = "Informe acumulado diario "
        '
        'InformeÚltimoDocumentoToolStripMenuItem
        '
        Me.InformeÚltimoDocumentoToolStripMenuItem.Name = "InformeÚltimoDocumentoToolStripMenuItem"
        Me.InformeÚltimoDocumentoToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.InformeÚltimoDocumentoToolStripMenuItem.Text = " Informe último documento"
        '
        'ContinuarInformaciónDeIVAToolStripMenuItem
        '
        Me.ContinuarInformaciónDeIVAToolStripMenuItem.Name = "ContinuarInformaciónDeIVAToolStripMenuItem"
        Me.ContinuarInformaciónDeIVAToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ContinuarInformaciónDeIVAToolStripMenuItem.Text = "Continuar información de IVA"
        '
        'AbreCajaToolStripMenuItem1
        '
        Me.AbreCajaToolStripMenuItem1.Name = "AbreCajaToolStripMenuItem1"
        Me.AbreCajaToolStripMenuItem1.Size = New System.Drawing.Size(273, 22)
        Me.AbreCajaToolStripMenuItem1.Text = "Abre Caja"
        '
        'Salir
        '
        Me.Salir.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.Salir.Name = "Salir"
        Me.Salir.Size = New System.Drawing.Size(41, 20)
        Me.Salir.Text = "&Salir"
        '
        'JrBtnNet10
        '
        Me.JrBtnNet10.Apariencia = CType(JRBtnNets.JRBtnNet.AparienciaConstants.BN_WINDOWS, JRBtnNets.JRBtnNet.AparienciaConstants)
        Me.JrBtnNet10.BackColor = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BordeEsquinaMixto = True
        Me.JrBtnNet10.BotonBisel = CType(1, Short)
        Me.JrBtnNet10.BotonBorde = CType(JRBtnNets.JRBtnNet.BorderConstants.BN_NO_BORDE, JRBtnNets.JRBtnNet.BorderConstants)
        Me.JrBtnNet10.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet10.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet10.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet10.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet10.BotonColor3 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.BotonGradiente = CType(JRBtnNets.JRBtnNet.Fade.BN_DIVISION_UP, JRBtnNets.JRBtnNet.Fade)
        Me.JrBtnNet10.BotRedondeo = CType(0, Short)
        Me.JrBtnNet10.Dock = System.Windows.Forms.DockStyle.Top
        Me.JrBtnNet10.DrawFocus = CType(JRBtnNets.JRBtnNet.DrawFocusConst.BN_REDON, JRBtnNets.JRBtnNet.DrawFocusConst)
        Me.JrBtnNet10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.Función = CType(JRBtnNets.JRBtnNet.FuncConstants.BN_FUNC_NORMAL, JRBtnNets.JRBtnNet.FuncConstants)
        Me.JrBtnNet10.Location = New System.Drawing.Point(0, 24)
        Me.JrBtnNet10.Name = "JrBtnNet10"
        Me.JrBtnNet10.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet10.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet10.ShapeAlignX = CType(JRBtnNets.JRBtnNet.ShapeXConstants.BN_CENTER, JRBtnNets.JRBtnNet.ShapeXConstants)
        Me.JrBtnNet10.ShapeAlignY = CType(JRBtnNets.JRBtnNet.ShapeYConstants.BN_MIDDLE, JRBtnNets.JRBtnNet.ShapeYConstants)
        Me.JrBtnNet10.ShapeAlto = CType(60, Short)
        Me.JrBtnNet10.ShapeAncho = CType(180, Short)
        Me.JrBtnNet10.ShapeBorde = CType(1, Short)
        Me.JrBtnNet10.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeBordeTipo = CType(JRBtnNets.JRBtnNet.BordeTipo.BN_SIMPLE, JRBtnNets.JRBtnNet.BordeTipo)
        Me.JrBtnNet10.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet10.ShapeHatchTipo = CType(JRBtnNets.JRBtnNet.HatchTipo.BN_GRADIENT, JRBtnNets.JRBtnNet.HatchTipo)
        Me.JrBtnNet10.ShapeTipo = CType(JRBtnNets.JRBtnNet.ShapeTipoConstants.BN_NO_SHAPE, JRBtnNets.JRBtnNet.ShapeTipoConstants)
        Me.JrBtnNet10.Size = New System.Drawing.Size(329, 43)
        Me.JrBtnNet10.T3D = CType(JRBtnNets.JRBtnNet.TextConstants.BN_3D_CHISELED, JRBtnNets.JRBtnNet.TextConstants)
        Me.JrBtnNet10.T3DBisel = CType(10, Short)
        Me.JrBtnNet10.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet10.T3DProfSombra = CType(7, Short)
        Me.JrBtnNet10.T3DSombraColor1 = System.Drawing.Color.Black
        Me.JrBtnNet10.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet10.TabIndex = 125
        Me.JrBtnNet10.Text = "JrBtnNet10"
        Me.JrBtnNet10.TextAlignX = CType(JRBtnNets.JRBtnNet.TextXConstants.BN_XCENTER, JRBtnNets.JRBtnNet.TextXConstants)
        Me.JrBtnNet10.TextAlignY = CType(JRBtnNets.JRBtnNet.TextYConstants.BN_YMIDDLE, JRBtnNets.JRBtnNet.TextYConstants)
        Me.JrBtnNet10.Texto = "Comandos Fiscales"
        Me.JrBtnNet10.TextoColor = System.Drawing.Color.White
        Me.JrBtnNet10.TextoFadeX = CType(0, Short)
        Me.JrBtnNet10.TextoFadeY = CType(0, Short)
        Me.JrBtnNet10.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet10.TextoOrientado = CType(JRBtnNets.JRBtnNet.TextoOrientacion.BN_NO_ORIENTAR, JRBtnNets.JRBtnNet.TextoOrientacion)
        Me.JrBtnNet10.TextoOrwide = CType(0, Short)
        Me.JrBtnNet10.UpDownEfect = CType(JRBtnNets.JRBtnNet.UpDownConstants.BN_NO_EFECT, JRBtnNets.JRBtnNet.UpDownConstants)
        Me.JrBtnNet10.Value = False
        '
        'FrmComandosFiscales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(329, 73)
        Me.Controls.Add(Me.JrBtnNet10)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 24)
        Me.Name = "FrmComandosFiscales"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comandos Fiscales"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ComandosFiscales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EpsonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditoriaFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteTotalGeneralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteDetalladoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuditoriaZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteTotalGeneralToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteDetalladoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CierreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimirReporteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoImprimeReporteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CierreZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CierreXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbreCajaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HasarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CierreDeJornadaFiscalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteZToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteXToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteDeAuditoriaPorFechasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteTotalGeneralToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteDetalladoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteDeAuditoriaPorNúmeroDeZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteTotalGeneralToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteDetalladoToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteDeRegistroDiarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportePorNúmeroDeZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportePorFechaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultaDeMemoriaDeTrabajoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CapacidadRestanteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IniciarInformaciónDeIVAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformeAcumuladoDiarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformeÚltimoDocumentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContinuarInformaciónDeIVAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbreCajaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Salir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JrBtnNet10 As JRBtnNets.JRBtnNet
End Class
