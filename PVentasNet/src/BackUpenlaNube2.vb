''' <summary>
''' A form that backs up the local sales database to an FTP server and restores it from an HTTP
''' copy. Server names and credentials are shared through InicioCarga fields, filled on load from
''' saved settings or built-in defaults. Upload and Download both first ask MFTP.FechaArchivo
''' whether the remote file exists and read its date, then transfer with My.Computer.Network. A
''' restore downloads into a staging file, runs InicioCarga.ActualizarBasedeDatosSQL on it, asks for
''' confirmation and copies it over the live database. Only then does the restore button refresh the
''' other databases, call Register and offer to close the application.
''' </summary>
Public Class BackUpenlaNube2
    ' claves para ftp

    ReadOnly usuario3 As String = "USUARIO_FTP"
    ReadOnly password3 As String = "CONTRASEÑA_FTP"
    ''' <summary>
    ''' The live database: Upload sends this file, and a confirmed restore overwrites it.
    ''' </summary>
    ReadOnly ArchivoLocal As String = InicioCarga.PathArchivo & "\ventas.mdb" 'Ubicación del archivo Ventas.mdb
    ReadOnly usuario2 As String = "USUARIO_FTP_2"
    ReadOnly password2 As String = "CONTRASEÑA_FTP_2"

    ReadOnly DirLocal As String = My.Computer.FileSystem.SpecialDirectories.Desktop
    ''' <summary>
    ''' Staging file for downloads, so the live database is only replaced after the user confirms.
    ''' </summary>
    ReadOnly ArchivoDestino As String = InicioCarga.PathArchivo & "\BackUpventas.mdb" 'Ubicación del archivo BackUP

    Private WithEvents MFTP As New Ftp
    ''' <summary>
    ''' Set by Download only after the copy over ArchivoLocal succeeds; Button2_Click reads it to
    ''' decide whether to continue.
    ''' </summary>
    Private restaurado As Boolean = False

    Private Sub BackUpenlaNube2_Load(sender As Object, e As EventArgs) _
        Handles MyBase.Load
        ' The built-in defaults apply only when all four settings are empty; if any one is set,
        ' all four values come from settings, even the empty ones.
        If My.Settings.ServidorFTP = "" And My.Settings.UsuarioFTP = "" And
     My.Settings.ContraseñaFTP = "" And My.Settings.ServidorHTTP = "" Then
            InicioCarga.servidorftpText = "ftp.backups.example"
            InicioCarga.usuarioftpText = "USUARIO_FTP"
            InicioCarga.contraseñaftpText = password3
            InicioCarga.servidorhttpText = "backups.example/BackUps"
            nombrearchup.Text = My.Settings.NombreArchivoUP
            nombrearchdown.Text = My.Settings.NombreArchivoDOWN
        Else

            InicioCarga.servidorftpText = My.Settings.ServidorFTP
            InicioCarga.usuarioftpText = My.Settings.UsuarioFTP
            InicioCarga.contraseñaftpText = My.Settings.ContraseñaFTP
            nombrearchup.Text = My.Settings.NombreArchivoUP
            InicioCarga.servidorhttpText = My.Settings.ServidorHTTP
            nombrearchdown.Text = My.Settings.NombreArchivoDOWN
        End If
        Label5.Text = "Nombre Archivo Local: " & ArchivoLocal
        Label1.Text = "Nombre Archivo Local: " & ArchivoDestino
        InicioCarga.Cadena = ""
        InicioCarga.Cadena = Apidef.Vsn("C:\").ToString
        ' The default remote name is the value Apidef.Vsn returns for C:\, a hyphen, and the
        ' computer name with backslashes made hyphens, e.g. 12345 and PC01 give "12345-PC01".
        InicioCarga.Cadena2 = InicioCarga.Cadena & "-" & My.Computer.Name.Replace("\", "-")
        ' A blank saved name falls back to that default, overriding what the If block above set.
        If My.Settings.NombreArchivoUP = "" Then
            nombrearchup.Text = InicioCarga.Cadena2
        End If
        If My.Settings.NombreArchivoDOWN = "" Then
            nombrearchdown.Text = InicioCarga.Cadena2
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Upload()
    End Sub

    Public Sub Upload()
        Try
            subiendo.Visible = True

            Dim ArchDate As DateTime
            ' The remote name is always nombrearchup.Text plus ".mdb", and the same URL is rebuilt
            ' below for the upload itself.
            InicioCarga.Res = MFTP.FechaArchivo("ftp://" & InicioCarga.servidorftpText & "/" & nombrearchup.Text & ".mdb", InicioCarga.usuarioftpText, InicioCarga.contraseñaftpText, ArchDate, True)
            If InicioCarga.Res Then
                ' An overwrite prompt appears only for dates after 1/1/2000; if the lookup
                ' succeeds but returns an earlier date, nothing is uploaded and no message is
                ' shown.
                If ArchDate > CDate("1/1/2000") Then
                    Dim resp As Integer = MsgBox("El archivo ya existe. Fecha del Archivo en Servidor: " & ArchDate & " ¿Desea sobreescribirlo?", MsgBoxStyle.YesNo)
                    If resp = vbYes Then
                        ' Timer gives seconds since midnight, kept as whole seconds here.
                        Dim tim0 As Integer = DateAndTime.Timer
                        Dim Archivofb As String
                        subiendo.Visible = True
                        Archivofb = "ftp://" & InicioCarga.servidorftpText & "/" & nombrearchup.Text & ".mdb"

                        My.Computer.Network.UploadFile(ArchivoLocal, Archivofb, InicioCarga.usuarioftpText, InicioCarga.contraseñaftpText, True, 10000, CType(-1, Microsoft.VisualBasic.FileIO.UICancelOption))
                        ' Elapsed seconds are split with integer division and Mod, e.g. 125 s
                        ' shows "2 min. 5 seg.".
                        MsgBox("Subida completa en: " & Format(CLng(DateAndTime.Timer - tim0) \ 60, "0") & " min. " & Format((DateAndTime.Timer - tim0) Mod 60, "0") & " seg.")
                        subiendo.Visible = False
                    End If
                End If
            Else
                ' Lookup failed, taken as the file not existing, so the upload goes ahead with no
                ' prompt.
                Dim tim0 As Integer = DateAndTime.Timer
                Dim ArchivoFTP As String
                subiendo.Visible = True
                ArchivoFTP = "ftp://" & InicioCarga.servidorftpText & "/" & nombrearchup.Text & ".mdb"

                My.Computer.Network.UploadFile(ArchivoLocal, ArchivoFTP, InicioCarga.usuarioftpText, InicioCarga.contraseñaftpText, True, 10000, CType(-1, Microsoft.VisualBasic.FileIO.UICancelOption))

                MsgBox("Subida completa en: " & Format(CLng(DateAndTime.Timer - tim0) \ 60, "0") & " min. " & Format((DateAndTime.Timer - tim0) Mod 60, "0") & " seg.")
                subiendo.Visible = False
            End If

            subiendo.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
            subiendo.Visible = False
        End Try
    End Sub

    Private Sub Download(ByRef archivoHTTP As String)
        restaurado = False
        Try
            descargando.Visible = True
            Dim ArchDate As DateTime
            Dim dirdest As String = DirLocal
            ' Existence is checked over FTP with nombrearchdown.Text, but the bytes are fetched
            ' from archivoHTTP, so the two servers must hold the same file.
            InicioCarga.Res = MFTP.FechaArchivo("ftp://" & InicioCarga.servidorftpText & "/" & nombrearchdown.Text & ".mdb", InicioCarga.usuarioftpText, InicioCarga.contraseñaftpText, ArchDate, False)
            If InicioCarga.Res Then
                If ArchDate > CDate("1/1/2000") Then

                    Dim tim0 As Integer = DateAndTime.Timer

                    descargando.Visible = True

                    ' dirdest is the desktop path; it is only tested for emptiness, and the
                    ' download always goes to ArchivoDestino.
                    If dirdest = "" Then
                    Else

                        ' Downloads with overwrite enabled and a 500 ms timeout into the staging
                        ' file.
                        My.Computer.Network.DownloadFile(New System.Uri(archivoHTTP), ArchivoDestino, "", "", True, 500, True)
                        MsgBox("Descarga completa en: " & Format(CLng(DateAndTime.Timer - tim0) \ 60, "0") & " min. " & Format((DateAndTime.Timer - tim0) Mod 60, "0") & " seg.")
                        Dim apppath1 As New OleDb.OleDbConnection
                        With apppath1
                            .ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ArchivoDestino &
                                ";Persist Security Info=False;Jet OLEDB:Database Password=" & InicioCarga.Contraseña & ";"
                        End With
                        With apppath1
                            ' The staging copy is updated by ActualizarBasedeDatosSQL before the
                            ' user is asked, so declining still leaves it changed; the connection
                            ' is disposed straight after.
                            InicioCarga.ActualizarBasedeDatosSQL(apppath1)
                            .Dispose()
                        End With


                        Dim FechaUlt As String = My.Computer.FileSystem.GetFileInfo(ArchivoDestino).LastWriteTime
                        ' The date shown is the staging file's local write time after the update
                        ' above, not the server date read earlier.
                        Dim RES As Integer = MsgBox("El Archivo Descargado a sido modificado en la fecha: " & FechaUlt & " si Continua reemplazará a la base de datos Ventas.mdb ¿continuar?", MsgBoxStyle.YesNo)
                        If RES = MsgBoxResult.No Then
                            descargando.Visible = False
                            Exit Sub
                        End If
                        ' Replaces the live database; any failure goes to the Catch, leaving
                        ' restaurado False.
                        My.Computer.FileSystem.CopyFile(ArchivoDestino, ArchivoLocal, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs)
                        restaurado = True
                        MsgBox("¡Archivo Restaurado con Éxito!", MsgBoxStyle.Information)
                    End If
                    descargando.Visible = False
                End If
            Else
                MsgBox("¡No se encontró el archivo!", MsgBoxStyle.Critical)
            End If

            descargando.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message)
            descargando.Visible = False
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Saving the names makes them survive restarts; on the next load they override the
        ' computed default.
        My.Settings.NombreArchivoUP = nombrearchup.Text
        My.Settings.NombreArchivoDOWN = nombrearchdown.Text
        My.Settings.Save()
        MsgBox("¡Configuración Guardada!", MsgBoxStyle.Information)
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) _
        Handles Button1.Click
        Upload()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) _
        Handles Button2.Click
        ' The HTTP URL is built from servidorhttpText and the download name, the same name used
        ' for the FTP check.
        Download("http://" & InicioCarga.servidorhttpText & "/" & nombrearchdown.Text & ".mdb")
        ' Cancelled, failed or missing downloads end here, so no follow-up work runs on an
        ' unchanged database.
        If Not restaurado Then Exit Sub
        InicioCarga.ActualizarTodasLasBD()
        InicioCarga.Register()
        MsgBox("Reinicie el Sistema para actualizar los datos")
        Dim res As MsgBoxResult = MsgBox("¿Cerrar el sistema ahora?", MsgBoxStyle.YesNo)
        ' Answering Yes ends the process at once with End, without closing forms normally.
        If res = MsgBoxResult.Yes Then
            End
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) _
        Handles Button4.Click
        InicioCarga.Cadena = ""
        InicioCarga.Cadena = Apidef.Vsn("C:\").ToString
        ' Recomputes the default name exactly as on load and puts it in both boxes without saving
        ' it.
        InicioCarga.Cadena2 = InicioCarga.Cadena & "-" & My.Computer.Name.Replace("\", "-")
        nombrearchup.Text = InicioCarga.Cadena2
        nombrearchdown.Text = InicioCarga.Cadena2
    End Sub


    Private Sub CmdClose_Click(sender As Object, e As EventArgs) _
        Handles cmdClose.Click
        Close()
    End Sub
End Class
