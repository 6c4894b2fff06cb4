''' <summary>
''' Edits four server settings (FTP host, FTP user, FTP password and HTTP path) that are kept in
''' My.Settings. On load, the text boxes are filled from the saved settings, or from built-in
''' defaults when all four are empty. Button4 puts those defaults back into the boxes, and Button3
''' writes the boxes back and persists them.
''' </summary>
Public Class ConfiguracionServidor


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        My.Settings.ServidorFTP = servidorftp.Text
        My.Settings.UsuarioFTP = usuarioftp.Text
        My.Settings.ContraseñaFTP = contraseñaftp.Text
        My.Settings.ServidorHTTP = servidorhttp.Text
        ' Save makes the values last across restarts; without it, the assignments only hold for
        ' this run.
        My.Settings.Save()
        MsgBox("¡Configuración Guardada!", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Only the boxes are refilled; the defaults become stored settings once Button3 saves them.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        servidorftp.Text = "ftp.nube.example"
        usuarioftp.Text = "usuario_nube"
        contraseñaftp.Text = password3
        servidorhttp.Text = "nube.example/BackUps"
    End Sub

    Private ReadOnly password3 As String = "<FTP_PASSWORD>"

    Private Sub ConfiguracionServidor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults apply only when all four settings are empty. If even one is set, every box
        ' loads from settings, so unset fields show blank.
        If My.Settings.ServidorFTP = "" And My.Settings.UsuarioFTP = "" And My.Settings.ContraseñaFTP = "" And My.Settings.ServidorHTTP = "" Then
            servidorftp.Text = "ftp.nube.example"
            usuarioftp.Text = "usuario_nube"
            contraseñaftp.Text = password3
            servidorhttp.Text = "nube.example/BackUps"
        Else
            servidorftp.Text = My.Settings.ServidorFTP
            usuarioftp.Text = My.Settings.UsuarioFTP
            contraseñaftp.Text = My.Settings.ContraseñaFTP
            servidorhttp.Text = My.Settings.ServidorHTTP
        End If
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
