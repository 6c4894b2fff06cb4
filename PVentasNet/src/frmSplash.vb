''' <summary>
''' Splash form that fills its labels from the application's assembly info on load, then starts
''' Timer1 so that its first tick closes the form; pressing any key closes it sooner.
''' </summary>
Friend Class frmSplash

    Private Sub frmSplash_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Me.Close()
        eventArgs.KeyChar = Chr(KeyAscii)
        ' Only character code 0 marks the keypress handled.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub frmSplash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' If reading any assembly value fails, the error text is shown and Timer1 is never
        ' enabled, so the splash then closes only on a key press.
        On Error GoTo LocalErrorHandler
        lblProductName.Text = My.Application.Info.ProductName
        lblVersion.Text = String.Format("Versión {0}", My.Application.Info.Version.ToString)
        Copyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName
        Timer1.Enabled = True
        Exit Sub
LocalErrorHandler:
        MsgBox(Err.Description)
    End Sub

    Private Sub Frame1_Click()
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub

    Private Sub Frame1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Copyright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
