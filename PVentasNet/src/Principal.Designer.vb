Partial Class Principal
    Inherits System.Windows.Forms.Form

    Public WithEvents Vendedores As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Proveedores As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Rubros As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Marcas As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Unidades As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Envases As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ABMs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Configuracion As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Informes As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Estadisticas As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Direccion As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Pasword As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Bkup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Restaurar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Compactar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Herramientas As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Salir As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
End Class
