Partial Class ABMClientes
    Inherits System.Windows.Forms.Form

    Public WithEvents Saldo As System.Windows.Forms.TextBox
    Public WithEvents LimiteCredito As System.Windows.Forms.TextBox
    Public WithEvents NroCuit As System.Windows.Forms.TextBox
    Public WithEvents NroIngBrutos As System.Windows.Forms.TextBox
    Public WithEvents CondIVA As System.Windows.Forms.TextBox
    Public WithEvents Telefono As System.Windows.Forms.TextBox
    Public WithEvents Provincia As System.Windows.Forms.TextBox
    Public WithEvents Localidad As System.Windows.Forms.TextBox
    Public WithEvents Domicilio As System.Windows.Forms.TextBox
    Public WithEvents Nombre As System.Windows.Forms.TextBox
    Public WithEvents TCodigo As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents lblLabels25 As System.Windows.Forms.Label
    Public WithEvents lblLabels16 As System.Windows.Forms.Label
    Public WithEvents lblLabels15 As System.Windows.Forms.Label
    Public WithEvents lblLabels14 As System.Windows.Forms.Label
    Public WithEvents lblLabels13 As System.Windows.Forms.Label
    Public WithEvents lblLabels12 As System.Windows.Forms.Label
    Public WithEvents lblLabels11 As System.Windows.Forms.Label
    Public WithEvents lblLabels10 As System.Windows.Forms.Label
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
End Class
