''' <summary>
''' Edits the logo settings in My.Settings and shows them live on the Logo label and the ImagenPic
''' box. The settings are the text, font, fore and back colours, whether the text or the image is
''' selected, and a watermark flag, while the image itself is kept as ImagenLogo.tmp in the
''' application folder. Load copies each stored value into the controls. After that, each control's
''' change handler writes its value back and saves at once, so there is no separate apply step.
''' Because Load sets Logo.Text, the radio buttons and the check box, their handlers also fire
''' during loading and save the values just read.
''' </summary>
Public Class ConfiguracionLogo
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The dialog opens on the current family at 28 pt regular. Cancel leaves the logo's font
        ' as it was.
        Dim fnt As New Font(FontDialog1.Font.Name, 28, FontStyle.Regular)
        FontDialog1.Font = fnt
        If FontDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Logo.Font = FontDialog1.Font
        ' Only the dialog's result is stored, so any size or style picked in the dialog is kept
        ' even though it opened at 28 pt.
        My.Settings.FuenteLogo = Logo.Font
        My.Settings.Save()
    End Sub


    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
        Encriptador.GuardarConfiguraciones()
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Resets to empty text, 28 pt Microsoft Sans Serif, black on white. When the text was not
        ' already empty, setting Logo.Text fires Logo_TextChanged, which saves the empty text
        ' again.
        My.Settings.Logo = ""
        Me.Logo.Text = My.Settings.Logo

        Dim fnt As New Font("Microsoft Sans Serif", 28, FontStyle.Regular)
        My.Settings.FuenteLogo = fnt
        Me.Logo.Font = My.Settings.FuenteLogo

        My.Settings.ColorLogoFore = Color.Black
        Me.Logo.ForeColor = My.Settings.ColorLogoFore

        My.Settings.ColorLogoBack = Color.White
        Me.Logo.BackColor = My.Settings.ColorLogoBack

        Encriptador.GuardarConfiguraciones()
        My.Settings.Save()
    End Sub

    Private Sub ConfiguracionLogo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub
    Private Sub ConfiguracionLogo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only Nothing is skipped; an empty stored text is still applied.
        If Not IsNothing(My.Settings.Logo) Then
            Me.Logo.Text = My.Settings.Logo
        End If

        If Not IsNothing(My.Settings.FuenteLogo) Then
            Me.Logo.Font = My.Settings.FuenteLogo
        End If
        ' Each colour is read in its own Try, so a failure on one is shown without stopping the
        ' other, and the label keeps its designer colour.
        Try
            Me.Logo.ForeColor = My.Settings.ColorLogoFore
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            Me.Logo.BackColor = My.Settings.ColorLogoBack
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The image comes from the file on disk, not from a setting; with no file the box stays as
        ' designed.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
            ImagenPic.ImageLocation = My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp"
            ImagenPic.Load()
        End If
        ' Both radio buttons mirror one flag: False checks RadioButton1 and True checks
        ' RadioButton2. Their CheckedChanged handlers fire here and store the same value.
        RadioButton1.Checked = Not My.Settings.SeleccionLogo
        RadioButton2.Checked = My.Settings.SeleccionLogo
        MarcadeAgua.Checked = My.Settings.MarcadeAgua
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
        OpenFileDialog1.Filter = "Archivos de Imagen (*.jpg,*.Bmp,*.Gif,*.Png,*,Ico)|*.jpg;*.Bmp;*.Gif;*.Png;*.Ico|Todos los Archivos (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' When an image already exists, the box is pointed at a fresh copy so
                ' ImagenLogo.tmp can be deleted, and then the box is cleared. The delete must come
                ' before the copy below, because CopyFile without overwrite throws if the
                ' destination exists.
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogotmp.tmp") Then
                        My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogotmp.tmp")
                    End If
                    My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp", My.Application.Info.DirectoryPath.ToString & "/ImagenLogotmp.tmp")
                    ImagenPic.Load(My.Application.Info.DirectoryPath.ToString & "/ImagenLogotmp.tmp")
                    My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    ImagenPic.Image = Nothing
                End If
                ' Any failure here lands in the Catch. If it happens after the old file was
                ' deleted, the old image is gone and the box stays empty.
                My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                ImagenPic.ImageLocation = My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp"
                ImagenPic.Load()
            Catch ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & ex.Message)
            Finally
            End Try
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Only the button that becomes checked writes; the handler of the button being unchecked
        ' does nothing.
        If RadioButton1.Checked = True Then
            My.Settings.SeleccionLogo = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            My.Settings.SeleccionLogo = True
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' Removes the image with the same copy-then-delete steps as Button2_Click. The
            ' ImagenLogotmp.tmp copy stays on disk until the next replace or remove deletes it.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogotmp.tmp") Then
                    My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogotmp.tmp")
                End If
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp", My.Application.Info.DirectoryPath.ToString & "/ImagenLogotmp.tmp")
                ImagenPic.Load(My.Application.Info.DirectoryPath.ToString & "/ImagenLogotmp.tmp")
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                ImagenPic.Image = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        MsgBox("Seleccione el color de Frente (Texto) ", MsgBoxStyle.Information)
        ' Both colours come from one dialog, so the background choice starts on the last colour
        ' picked. Cancel leaves that colour as it was.
        If Me.ColorDialog1.ShowDialog() = DialogResult.OK Then
            My.Settings.ColorLogoFore = Me.ColorDialog1.Color
            Me.Logo.ForeColor = Me.ColorDialog1.Color
        End If
        MsgBox("Seleccione el color de Fondo ", MsgBoxStyle.Information)
        If Me.ColorDialog1.ShowDialog() = DialogResult.OK Then
            My.Settings.ColorLogoBack = Me.ColorDialog1.Color
            Me.Logo.BackColor = Me.ColorDialog1.Color
        End If
        ' Saves even when both dialogs were cancelled.
        My.Settings.Save()
    End Sub

    Private Sub Logo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Logo.TextChanged
        ' Runs on every edit, so each keystroke is saved immediately.
        My.Settings.Logo = Me.Logo.Text

        My.Settings.Save()
    End Sub

    Private Sub MarcadeAgua_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarcadeAgua.CheckedChanged
        My.Settings.MarcadeAgua = MarcadeAgua.Checked
        My.Settings.Save()
    End Sub
End Class
