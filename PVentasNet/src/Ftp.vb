Imports System.Net

''' <summary>
''' FTP look-ups of the cloud backup (BackUpenlaNube2) and of the price export (ExportarImportarPrecios).
''' </summary>
Public Class Ftp

    ''' <summary>
    ''' Asks the server for the date of the file at Url (MDTM). True and Fecha set when the file is
    ''' there; False when it is not or the server can't be reached. Subida is True when the caller is
    ''' about to upload and False before a download; the look-up is the same.
    ''' </summary>
    Public Function FechaArchivo(ByVal Url As String, ByVal Usuario As String, ByVal Contraseña As String, ByRef Fecha As Date, ByVal Subida As Boolean) As Boolean
        Try
            Dim Pedido As FtpWebRequest = CType(WebRequest.Create(Url), FtpWebRequest)
            Pedido.Method = WebRequestMethods.Ftp.GetDateTimestamp
            Pedido.Credentials = New NetworkCredential(Usuario, Contraseña)
            Using Respuesta As FtpWebResponse = CType(Pedido.GetResponse(), FtpWebResponse)
                Fecha = Respuesta.LastModified
            End Using
            Return True
        Catch ex As WebException
            Return False
        End Try
    End Function

End Class
