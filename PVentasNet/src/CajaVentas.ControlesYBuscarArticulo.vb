' Handles two steps of the sales form's input: a key press in the operation-code box moves focus
' to the barcode box, and the item-search button opens ItemSel modally, then, if Salida is set,
' puts the chosen DescripcionItem into the barcode box and runs Venta.
Partial Friend Class CajaVentas
    Inherits System.Windows.Forms.Form

    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents PanelCabecera As System.Windows.Forms.Panel
    Public WithEvents ListaPrecios As System.Windows.Forms.ComboBox
    Public WithEvents ListaPrec As System.Windows.Forms.Label
    Public WithEvents CmdAdd As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents BuscarCliente As System.Windows.Forms.Button

    Private Sub CodigoOperacion_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CodigoOperacion.KeyPress
        ' Any key, not only Enter, moves focus on.
        CodigoBarras.Focus()
    End Sub

    Private Sub BotArticulos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotArticulos.Click
        ' Sel is 1 only while the dialog is open.
        Sel = 1
        ' Cleared first so a description from an earlier pick is not reused if the dialog sets
        ' none.
        DescripcionItem = ""
        ItemSel.ShowDialog()
        ' ShowDialog does not dispose a modal form when it closes, so it is released here.
        ItemSel.Dispose()
        Sel = 0
        If Salida = True Then
            CodigoBarras.Text = DescripcionItem
            CodigoBarras.Focus()
            Venta()
        End If
    End Sub

End Class
