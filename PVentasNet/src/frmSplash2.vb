Friend Class frmSplash2
    Inherits System.Windows.Forms.Form

#Region "Eventos"

    Private Sub frmSplash2_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' The key code is written back after closing, so the event is marked handled only when the
        ' pressed character is code 0.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Me.Close()
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub frmSplash2_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Set up the dialog text at runtime according to the application's assembly information.  
        lblProductName.Text = My.Application.Info.ProductName
        lblVersion.Text = System.String.Format("Versión {0}", My.Application.Info.Version.ToString)
        Copyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName

        ' When Fin is True the timer stays off, and only a key press closes the form.
        If InicioCarga.Fin = False Then
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Frame1_Click()
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub

    Private Sub Frame1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


#End Region

End Class
