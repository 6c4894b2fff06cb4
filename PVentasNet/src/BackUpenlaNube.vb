''' <summary>
''' Nube > Subir/Bajar Artículos y Precios de la Nube. The work is ExportarImportarPrecios's own
''' code (ExportarDatos and Upload, Download and ImportarDatos, and its two file-name routines
''' Button3_Click and Button4_Click), run on a hidden instance of that form, which reads the file
''' names from its own boxes. The servers are the ones saved in Configuración Servidor.
''' </summary>
Public Class BackUpenlaNube

    Private ReadOnly Precios As New ExportarImportarPrecios

    Private Sub BackUpenlaNube_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        servidorftpText = My.Settings.ServidorFTP
        usuarioftpText = My.Settings.UsuarioFTP
        contraseñaftpText = My.Settings.ContraseñaFTP
        servidorhttpText = My.Settings.ServidorHTTP
        nombrearchup.Text = My.Settings.NombreAchivoUPPrecios
        nombrearchdown.Text = My.Settings.NombreArchivoDOWNPrecios
        If nombrearchup.Text = "" Or nombrearchdown.Text = "" Then Button4_Click(sender, e)
    End Sub

    Private Sub PasarNombres()
        Precios.nombrearchup.Text = nombrearchup.Text
        Precios.nombrearchdown.Text = nombrearchdown.Text
    End Sub

    ''' <summary>
    ''' Fills ArticulosYDatos.mdb from the working database and uploads it by FTP.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        PasarNombres()
        Precios.ExportarDatos()
        If Not Errores Then Precios.Upload()
    End Sub

    ''' <summary>
    ''' Downloads the file by HTTP beside the database and imports it as Importar does.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        PasarNombres()
        Precios.ArchivoDestinoTemporal = PathArchivo & "\PrecioArticulosYDatos.mdb"
        Precios.Download("http://" & servidorhttpText & "/" & nombrearchdown.Text & ".mdb")
        If Errores Then Exit Sub
        Precios.PorcentajeStock.Value = My.Settings.PorcentajeStock
        Precios.ImportarDatos()
        If Not Errores Then ActualizarTodasLasBD()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        PasarNombres()
        Precios.Button3_Click(sender, e)
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Precios.Button4_Click(sender, e)
        nombrearchup.Text = Precios.nombrearchup.Text
        nombrearchdown.Text = Precios.nombrearchdown.Text
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
