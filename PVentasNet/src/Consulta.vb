''' <summary>
''' Form that lets a user open a prefilled email draft built from its fields, or open a web page.
''' The send button builds a mailto URI and hands it to the system through Process.Start.
''' </summary>
Public Class Consulta

    Private Sub Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command4.Click
        Process.Start("http://www.empresa.example")
    End Sub

    Public Sub EnviarMail()
        Try
            Dim mailto As String, asunto As String, texto2 As String
            Dim Attachment As String
            ' Crea el texto para el correo, los parametros ?subject= &body= &Attachment son reservados.
            mailto = "mailto:soporte@empresa.example"
            asunto = "Consulta o Comentario"
            ' Each value goes on its own line, joined with vbCrLf.
            texto2 = "Nuevo Usuario " + NOMBRERegistro + " , Versión: " + My.Application.Info.Version.ToString + vbCrLf + _
                    " Nombre: " + Nombres.Text + vbCrLf + _
                    " localidad: " + localidad.Text + vbCrLf + _
                    " Provincia/Pais: " + pais.Text + vbCrLf + _
                    "  Comentario: " + comentario.Text

            Attachment = ""
            'llama al cliente de correos.
            Dim strCall As String
            ' Only the body is escaped, so vbCrLf becomes %0D%0A and spaces become %20.
            strCall = mailto & "?subject=" & asunto & "&body=" & Uri.EscapeDataString(texto2) & "&Attachment=" & Attachment
            ' The default mail client opens the draft; this code never sends the mail itself.
            System.Diagnostics.Process.Start(strCall)
        Catch ex As Exception
            ' Any failure, such as no handler for mailto, is only shown to the user.
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        EnviarMail()
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub Consulta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
