''' <summary>
''' Login dialog in which Enter moves focus from the username box to the password box and then to
''' the OK button; OK only closes the form, while Cancel also sets INICIOCARGA.Termina and ends the
''' whole process when INICIOCARGA.Inicio is True.
''' </summary>
Public Class LoginForm

  Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
    Me.Close()
  End Sub

  Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
    Me.Close()

    INICIOCARGA.Termina = True
    ' End stops the application at once, so no further form or shutdown events run after this
    ' point.
    If INICIOCARGA.Inicio = True Then
      End
    End If
  End Sub

  Private Sub LoginForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    ' Clears any password left over if this form instance is shown again.
    PasswordTextBox.Text = ""
    UsernameTextBox.Focus()
  End Sub

    Private Sub UsernameTextBox_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles UsernameTextBox.KeyDown
        If e.KeyValue = Keys.Enter Then
            PasswordTextBox.Focus()
        End If
    End Sub

    Private Sub UsernameTextBox_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles UsernameTextBox.KeyPress

    End Sub

    Private Sub UsernameTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles UsernameTextBox.TextChanged

    End Sub

    Private Sub PasswordTextBox_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles PasswordTextBox.KeyDown
        If e.KeyValue = Keys.Enter Then
            ' With OK focused, a further Enter press clicks it and closes the form.
            OK.Focus()
        End If
    End Sub

    Private Sub PasswordTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles PasswordTextBox.TextChanged

    End Sub

    Private Sub LoginForm_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        ' Repeats the Load focus call because Focus has no effect before the form is visible.
        UsernameTextBox.Focus()
    End Sub
End Class
