Partial Class ABMArticulos
    Inherits System.Windows.Forms.Form

    Public WithEvents PrecioFactura As TextBox
    Public WithEvents PorcentajeUtilidad As TextBox
    Public WithEvents CantidadPorUnidad As TextBox
    Public WithEvents Costo As TextBox
    Public WithEvents CantidadStock As TextBox
    Public WithEvents CodigoUnidad As TextBox
    Public WithEvents TextoDescripcion As TextBox
    Public WithEvents CodigoMarca As TextBox
    Public WithEvents CodigoRubro As TextBox
    Public WithEvents CodigoBarras As TextBox
    Public WithEvents Buscar As TextBox
    Public WithEvents Label14 As Label
    Public WithEvents Label13 As Label
    Public WithEvents Label12 As Label
    Public WithEvents Label11 As Label
    Public WithEvents Label10 As Label
    Public WithEvents lblLabels0 As Label
    Public WithEvents lblLabels25 As Label
    Public WithEvents lblLabels22 As Label
    Public WithEvents lblLabels21 As Label
    Public WithEvents lblLabels14 As Label
    Public WithEvents Util01 As Label
    Public WithEvents lblLabels8 As Label
    Public WithEvents lblLabels7 As Label
    Public WithEvents lblLabels6 As Label
    Public WithEvents lblLabels5 As Label
    Public WithEvents lblLabels4 As Label
    Public WithEvents lblLabels3 As Label
    Public WithEvents lblLabels2 As Label
    Public WithEvents lblLabels1 As Label
End Class
