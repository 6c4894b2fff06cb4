' Lets the user set, change or clear the password kept under InicioCarga.Sigla. On load, an empty
' RegAPISPass.LeePass result marks first-time setup (Nuevo) and disables the current-password box.
' On OK, the current password must match Encriptador.LeeClave unless Nuevo is set. Two blank new
' boxes delete the password through RegAPISPass.DelPass, and two matching ones store it through
' Encriptador.EscribeClave.
Option Strict Off
Option Explicit On
Public Class PassFrm
	
	''' <summary>
	''' Set only in Load; True skips the current-password check and picks the "enabled" messages
	''' over the "changed" ones.
	''' </summary>
	Private Nuevo As Boolean
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim nOp As Boolean
		
		' Or does not short-circuit, so LeeClave runs even when Nuevo is True.
		If Nuevo = True Or txtPassword0.Text = Encriptador.LeeClave(InicioCarga.Sigla) Then
			' Both new boxes blank means no password is wanted, so it is removed rather than
			' written.
			If txtPassword1.Text = "" And txtPassword2.Text = "" Then
				nOp = RegAPISPass.DelPass(InicioCarga.Sigla)
				If nOp = True Then
					MsgBox("Se ha deshabilitado la contraseña")
				Else
					MsgBox("Se ha producido un error al intentar deshabilitar la contraseña")
				End If
				Me.Close()
			Else
				' For example, "abc" against "abd" saves nothing and clears both boxes for a
				' retry.
				If txtPassword1.Text = txtPassword2.Text Then
					nOp = Encriptador.EscribeClave(txtPassword2.Text, InicioCarga.Sigla)
					If nOp Then
						If Nuevo Then
							MsgBox("Se ha habilitado la contraseña")
						Else
							MsgBox("La contraseña se ha cambiado con Éxito")
						End If
					Else
						If Nuevo Then
							MsgBox("Se ha producido un error al intentar habilitar la contraseña")
						Else
							MsgBox("Se ha producido un error al intentar cambiar la contraseña")
						End If
					End If
					Me.Close()
				Else
					MsgBox("Las nuevas contraseñas no son iguales. Vuelva a intentarlo", MsgBoxStyle.OkOnly, "Inicio de sesión")
					txtPassword1.Focus()
					txtPassword1.Text = ""
					txtPassword2.Text = ""
				End If
			End If
		Else
			' A wrong current password keeps the form open and clears only that box.
			MsgBox("La contraseña no es válida. Vuelva a intentarlo", MsgBoxStyle.OkOnly, "Inicio de sesión")
			txtPassword0.Focus()
			txtPassword0.Text = ""
		End If
	End Sub
		
	Private Sub PassFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		txtPassword0.Focus()
		' An empty stored value is taken to mean no password exists yet.
		If RegAPISPass.LeePass(InicioCarga.Sigla) = "" Then
			txtPassword0.Enabled = False
			txtPassword1.Focus()
			Nuevo = True
		Else
			txtPassword0.Enabled = True
			txtPassword0.Focus()
			Nuevo = False
		End If
		
	End Sub
	
	''' <summary>
	''' Each KeyDown handler moves focus one step on Enter, so the form can be filled without the
	''' mouse.
	''' </summary>
	Private Sub txtPassword0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword0.KeyDown
		Dim KeyCode As Integer = e.KeyValue
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			txtPassword1.Focus()
		End If
	End Sub

	Private Sub txtPassword0_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword0.TextChanged

	End Sub

	Private Sub txtPassword1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword1.KeyDown
		Dim KeyCode As Integer = e.KeyValue
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			txtPassword2.Focus()
		End If
	End Sub

	Private Sub txtPassword1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword1.TextChanged

	End Sub

	Private Sub txtPassword2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword2.KeyDown
		Dim KeyCode As Integer = e.KeyValue
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			cmdOK.Focus()
		End If
	End Sub

	Private Sub txtPassword2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword2.TextChanged

	End Sub

End Class
