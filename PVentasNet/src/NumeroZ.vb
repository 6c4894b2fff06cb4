''' <summary>
''' Confirm-or-cancel dialog: Button1 sets the shared InicioCarga.Aceptar flag to True and then
''' closes, while Button2 closes without touching that flag.
''' </summary>
Public Class NumeroZ
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        InicioCarga.Aceptar = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Aceptar is not reset here, so any True left from an earlier confirmation stays in place
        ' after a cancel.
        Me.Close()
    End Sub

    Private Sub NumeroZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
