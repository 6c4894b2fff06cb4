Imports System.IO

Public NotInheritable Class AboutBox
    ''' <summary>
    ''' Database path kept only for display in the description box.
    ''' </summary>
    Private ArchivoBD As String

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim ApplicationTitle As String
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ' GetFileNameWithoutExtension drops everything from the last dot, so an assembly named
            ' "PVentas.Net" gives the title "PVentas".
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("Acerca de {0}", ApplicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Versión {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName

        ' The value returned by LeeDir is shown exactly as it comes back.
        ArchivoBD = RegAPISPass.LeeDir(InicioCarga.Sigla)
        ' Setting Text replaces any earlier contents, so it must come before the two AppendText
        ' calls.
        Me.TextBoxDescription.Text = My.Application.Info.Description
        Me.TextBoxDescription.AppendText(vbCrLf & vbCrLf & "- Dirección Aplicación: " & My.Application.Info.DirectoryPath)
        Me.TextBoxDescription.AppendText(vbCrLf & vbCrLf & "- Dirección Base de Datos: " & ArchivoBD)

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub LabelVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TableLayoutPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.sistemasventas.example")
    End Sub

    Private Sub TextBoxDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDescription.TextChanged

    End Sub

    Private Sub OKButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://youtu.be/m9HmlkeMRrw")
    End Sub
End Class
