''' <summary>
''' Shows the running version and offers update actions: opening update pages in the default
''' browser, refreshing the embedded browser, or downloading the update zip to the desktop and
''' reporting how long it took.
''' </summary>
Public Class NuevasVersiones

    ReadOnly DirLocal As String = My.Computer.FileSystem.SpecialDirectories.Desktop
    ''' <summary>
    ''' The download target is a fixed file name on the user's desktop, built once when the form is
    ''' created.
    ''' </summary>
    ReadOnly ArchivoDestino As String = DirLocal & "\PVentasNet.zip"
    Private archivoHTTP As String = "http://updates.example/PVentasNet.zip"

    Private Sub NuevasVersiones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelVersion.Text = String.Format("Versión Actual: {0}", My.Application.Info.Version.ToString)
        brwWebBrowser.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Process.Start("http://updates.example/PVentasNet.zip")
    End Sub

    Private Sub Command3_Click(sender As Object, e As EventArgs) Handles Command3.Click
        Download(archivoHTTP)
    End Sub

    Private Sub Download(ByRef archivoHTTP As String)
        ' From here, any error skips to the next statement instead of stopping the method.
        On Error Resume Next

        Dim InicioDescarga As Integer
        InicioDescarga = DateAndTime.Timer
        If DirLocal <> "" Then

            ' Shows the progress dialog, waits up to 500 ms for a connection and overwrites an
            ' existing file.
            My.Computer.Network.DownloadFile(New Uri(archivoHTTP), ArchivoDestino, "", "", True, 500, True)
            ' Splits elapsed seconds into minutes and seconds, for example 125 seconds gives 125 \
            ' 60 = 2 min and 125 Mod 60 = 5 sec.
            MsgBox("Descarga completa en: " & Format(CLng(DateAndTime.Timer - InicioDescarga) \ 60, "0") & " min. " & Format((DateAndTime.Timer - InicioDescarga) Mod 60, "0") & " seg.")
        End If

    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Process.Start("http://updates.example/PVentasNetXP/PVentasNet.htm")
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Process.Start("http://updates.example/PVentasNet/PVentasNet.htm")
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        brwWebBrowser.Refresh()
    End Sub


End Class
