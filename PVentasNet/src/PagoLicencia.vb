''' <summary>
''' Form whose two buttons each open a fixed web page in the system's default handler for licence
''' payment.
''' </summary>
Public Class PagoLicencia
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start("http://pagos.example/licencia")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        System.Diagnostics.Process.Start("http://pagos-exterior.example/vendedor/50")
    End Sub
End Class
