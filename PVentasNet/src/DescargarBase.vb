Imports System.Data.OleDb
''' <summary>
''' Form that downloads a database to Ventasbk.mdb beside the executable and updates its structure.
''' After the user confirms, it copies that file over Ventas.mdb in the folder given by
''' InicioCarga.PathArchivo.
''' </summary>
Public Class DescargarBase
    Private ReadOnly DirLocal As String = My.Application.Info.DirectoryPath
    Private ReadOnly ArchivoDestino As String = DirLocal & "\Ventasbk.mdb"
    Private archivoHTTP2 As String = "https://descargas.example/ventasVacia.mdb"
    Private ReadOnly ArchivoLocal As String = InicioCarga.PathArchivo & "\Ventas.mdb"
    Private Sub DescargarBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        Try
            ' The empty-base checkbox wins over the list selection. An unknown list entry shows an
            ' error and downloads nothing. If no item is selected, SelectedItem.ToString throws
            ' and the Catch shows the message.
            If BaseVacia.Checked Then
                Download(archivoHTTP2)
            Else
                Dim base As String = Bases.SelectedItem.ToString
                Dim archivoHTTP As String
                If base = "Ferreterias" Then
                    archivoHTTP = "https://descargas.example/ferreterias.mdb"
                ElseIf base = "Importados" Then
                    archivoHTTP = "https://descargas.example/importados.mdb"
                ElseIf base = "Supermercados" Then
                    archivoHTTP = "https://descargas.example/ventas.mdb"
                Else
                    MsgBox("Error")
                    Exit Sub
                End If
                Download(archivoHTTP)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Download(ByRef archivoHTTP As String)
        ' Timer counts seconds since midnight, truncated here to whole seconds as the start point
        ' for the elapsed-time messages.
        Dim tiempo As Integer = CInt(DateAndTime.Timer)
        Try
            If DirLocal <> "" Then
                ' Sends empty credentials and shows a progress dialog. It uses a 500 ms timeout
                ' and overwrites any earlier Ventasbk.mdb.
                My.Computer.Network.DownloadFile(New Uri(archivoHTTP), Me.ArchivoDestino, "", "", True, 500, True)
                Dim CN As OleDbConnection
                ' Minutes times 60 plus the remaining seconds rebuilds the total. For example, 75
                ' s gives 1*60+15=75. A total of 1 s or less adds a warning before the normal
                ' completion message.
                If Format$((DateAndTime.Timer - tiempo) \ 60, "0") * 60 + Format$((DateAndTime.Timer - tiempo) Mod 60, "0") <= 1 Then
                    MsgBox("¡Posible Error, descarga vacia o descarga muy Rápida! Descarga completa en: " & Format$((DateAndTime.Timer - tiempo) \ 60, "0") & " min. " & Format$((DateAndTime.Timer - tiempo) Mod 60, "0") & " seg.")
                End If
                MsgBox("Descarga completa en: " & Format$((DateAndTime.Timer - tiempo) \ 60, "0") & " min. " & Format$((DateAndTime.Timer - tiempo) Mod 60, "0") & " seg.")
                CN = New OleDbConnection()
                ' Points the connection at the downloaded copy, not the live Ventas.mdb, so
                ' ActualizarBasedeDatosSQL updates the new file before it replaces anything.
                CN.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Me.ArchivoDestino & ";Persist Security Info=False;Jet OLEDB:Database Password=" & InicioCarga.Contraseña & ";"
                InicioCarga.ActualizarBasedeDatosSQL(CN)
                CN.Dispose()
            End If
            ' Reached even when DirLocal is empty. Answering No keeps Ventas.mdb unchanged and
            ' leaves Ventasbk.mdb on disk.
            Dim rta As Integer
            rta = MsgBox("El Archivo Descargado Reemplazará a la Base de Datos Actual Ventas.mdb ¿continuar?", vbYesNo)
            If rta = vbNo Then Exit Sub
            My.Computer.FileSystem.CopyFile(Me.ArchivoDestino, Me.ArchivoLocal, FileIO.UIOption.OnlyErrorDialogs)
            MsgBox("¡Archivo Restaurado con Éxito!", vbInformation)
            MsgBox("¡¡¡Reinicie la Aplicación!!!")
        Catch ex As Exception
            ' Inside this Catch, Err.Description carries the caught exception's message.
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
End Class
