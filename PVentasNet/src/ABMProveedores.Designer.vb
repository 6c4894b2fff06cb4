Partial Class ABMProveedores
    Inherits System.Windows.Forms.Form

    Public WithEvents txtFields3 As System.Windows.Forms.TextBox
    Public WithEvents txtFields2 As System.Windows.Forms.TextBox
    Public WithEvents txtFields1 As System.Windows.Forms.TextBox
    Public WithEvents txtFields0 As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents lblLabels25 As System.Windows.Forms.Label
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
