''' <summary>
''' Dialog form whose Button1 sets InicioCarga.Aceptar to True before closing, while Button2 only
''' closes it.
''' </summary>
Public Class Fechas
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        InicioCarga.Aceptar = True
        Me.Close()
    End Sub
End Class
