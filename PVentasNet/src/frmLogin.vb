Option Strict Off
Option Explicit On
''' <summary>
''' Login dialog that chooses between employee and administrator mode, storing the result in
''' LoginSucceeded and InicioCarga.ModoAdministrador before it closes. Employee mode needs no
''' password. Administrator mode compares the typed text with LeeClave(Sigla), but only when
''' LeePass(Sigla) returns a non-empty value. Callers read those two values once the form has
''' closed.
''' </summary>
Friend Class frmLogin
	Inherits System.Windows.Forms.Form

    Private Sub CmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        LoginSucceeded = False
        Me.Close()
    End Sub

    Private Sub CmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        LoginSucceeded = False
        Dim clave, clave2 As String
        clave = ""
        clave2 = ""
        If Empleado.Checked = True Then
            LoginSucceeded = True
            InicioCarga.ModoAdministrador = False
            Me.Close()
        Else
            ' An empty result from LeePass means no password is set, so the Else branch grants
            ' administrator mode without checking the typed text.
            clave = LeePass(Sigla)
            If clave <> "" Then
                clave2 = LeeClave(Sigla)
                If txtPassword.Text = clave2 Then
                    LoginSucceeded = True
                    InicioCarga.ModoAdministrador = True
                    Me.Close()
                Else
                    MsgBox("La contraseña no es válida. Vuelva a intentarlo", 0, "Inicio de sesión")
                    txtPassword.Focus()
                    ' Home, then Shift+End, selects the whole entry so the next attempt replaces
                    ' it.
                    System.Windows.Forms.SendKeys.Send("{Home}+{End}")
                End If
            Else
                LoginSucceeded = True
                InicioCarga.ModoAdministrador = True
                Me.Close()
            End If
        End If
    End Sub

	Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		Administrador.Checked = True
        txtPassword.Text = ""
		txtPassword.Focus()
		
	End Sub
	
	Private Sub Administrador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Administrador.CheckedChanged
		txtPassword.Enabled = True
		txtPassword.Focus()
	End Sub
	
	Private Sub Empleado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Empleado.CheckedChanged
		txtPassword.Enabled = False
		cmdOK.Focus()
	End Sub
	
	Private Sub TxtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
		' Enter (key value 13) only moves focus to OK and does not press it.
		If e.KeyValue = 13 Then
			cmdOK.Focus()
		End If
	End Sub
End Class
