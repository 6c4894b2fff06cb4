Partial Public Class PagoCompras
    Inherits System.Windows.Forms.Form

    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button

    Private Sub JrBtnNet2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet2.Click
        ' Sel is 14 only while the list is open and returns to 0 afterwards.
        Sel = 14
        ' Cleared first so that an empty description after the dialog means nothing was picked,
        ' which decides whether focus moves to the amount box.
        DescripcionItem = ""
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        Sel = 0
        If (Tpago(1) = 2 Or Tpago(2) = 2) And NroItem = 2 Then
            MsgBox("No puede haber 2 cargos a 'Cuenta Corriente'", MsgBoxStyle.Information)
            Exit Sub
        End If
        TpagoCadena(0) = DescripcionItem
        JrBtnNet2.Texto = DescripcionItem
        ' CByte throws an OverflowException when NroItem is outside 0 to 255, and rounds a
        ' fractional value.
        Tpago(0) = CByte(NroItem)
        'tipo de pago

        If Not DescripcionItem = "" Then TextBox1.Focus()
    End Sub

    Private Sub JrBtnNet3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet3.Click

        Sel = 14
        DescripcionItem = ""
        ItemSel.ShowDialog()
        ItemSel.Dispose()


        Sel = 0

        ' The check runs before anything is stored, so a refused pick leaves slot 1, its button
        ' text and focus as they were.
        If (Tpago(0) = 2 Or Tpago(2) = 2) And NroItem = 2 Then
            MsgBox("No puede haber 2 cargos a 'Cuenta Corriente'", MsgBoxStyle.Information)
            Exit Sub
        End If

        TpagoCadena(1) = DescripcionItem
        JrBtnNet3.Texto = DescripcionItem
        Tpago(1) = CByte(NroItem)
        If Not DescripcionItem = "" Then TextBox2.Focus()
    End Sub

    Private Sub JrBtnNet4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet4.Click
        Sel = 14
        DescripcionItem = ""
        ItemSel.ShowDialog()
        ItemSel.Dispose()

        Sel = 0

        ' And binds tighter than Or, so this reads as (slot 0 is 2 and the pick is 2) or (slot 1
        ' is 2 and the pick is 2). A pick of 2 is refused when either earlier slot already holds
        ' 2.
        If Tpago(0) = 2 And NroItem = 2 Or Tpago(1) = 2 And NroItem = 2 Then
            MsgBox("No puede haber 2 cargos a 'Cuenta Corriente'", MsgBoxStyle.Information)
            ' Exits before writing slot 2, so the previous choice for this slot stays.
            Exit Sub

        End If

        TpagoCadena(2) = DescripcionItem
        JrBtnNet4.Texto = DescripcionItem
        Tpago(2) = CByte(NroItem)
        If Not DescripcionItem = "" Then TextBox3.Focus()
    End Sub

    Private Sub Pago_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Only the key code goes to Teclas; Shift, Ctrl and Alt are not included in it.
        Me.Teclas(e.KeyCode)
    End Sub

End Class
