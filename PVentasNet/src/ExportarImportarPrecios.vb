' Moves article and price data between the local sales database and a staging database file, and
' carries that file by disk copy or FTP. For export, ExportarDatos empties the staging file
' through dbConnection2 and refills it from dbConnection with cross-file INSERT statements;
' Button1 then calls Copiar, and Upload can send the same file to the server. For import,
' ImportarDatos reads the file named in ArchivoDestinoTemporal through dbConnection3, wipes and
' reloads the local tables, and, when actualizar is checked, adds a percentage of each article's
' purchased stock to the previous local stock. The shared Errores flag is reset at the start of
' each step and set on failure, and callers test it before running the next step.
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class ExportarImportarPrecios

    ''' <summary>
    ''' The staging file beside the databases (dbConnection2's file). ExportarDatos fills it, and
    ''' both Copiar and Upload send this same file.
    ''' </summary>
    Private ReadOnly ArchivoLocal As String = PathArchivo & "\ArticulosYDatos.mdb"
    ''' <summary>
    ''' Desktop folder; Download only checks that it is non-empty before downloading, and the file
    ''' itself goes to ArchivoDestinoTemporal.
    ''' </summary>
    Private ReadOnly DirLocal As String = My.Computer.FileSystem.SpecialDirectories.Desktop
    ''' <summary>
    ''' Path shared between steps: Copiar and Button2_Click_1 set it from the text boxes, and
    ''' ImportarDatos and Download read it, so it must be set before either of them runs.
    ''' </summary>
    Friend ArchivoDestinoTemporal As String
    ''' <summary>
    ''' FTP helper whose FechaArchivo call reports whether a remote file exists and returns its date
    ''' through a ByRef argument.
    ''' </summary>
    Private WithEvents MFTP As New Ftp
    ''' <summary>
    ''' Pair 2 (dbAdapter2/dbDataTable2) holds a snapshot of the local Articulos taken before the
    ''' import deletes them; the stock merge looks up each barcode in that snapshot.
    ''' </summary>
    Private ReadOnly dbAdapter2 As New OleDbDataAdapter
    Private ReadOnly dbDataSet2 As New DataSet
    Private ReadOnly dbDataTable2 As New DataTable
    Private ReadOnly dbAdapter As New OleDbDataAdapter
    Private ReadOnly dbDataSet As New DataSet
    Private ReadOnly dbDataTable As New DataTable
    ''' <summary>
    ''' Pair 3 reads the incoming file through dbConnection3; dbDataTable3 is cleared and refilled
    ''' several times during ImportarDatos, so its contents depend on which step ran last.
    ''' </summary>
    Private ReadOnly dbAdapter3 As New OleDbDataAdapter
    Private ReadOnly dbDataSet3 As New DataSet
    Private ReadOnly dbDataTable3 As New DataTable

    ''' <summary>
    ''' Asks FechaArchivo whether the remote file exists. If it exists with a date later than
    ''' 1/1/2000, the upload runs only after the user answers Yes. If the check fails, the file is
    ''' uploaded directly. If the check succeeds but the date is not later than 1/1/2000, nothing is
    ''' uploaded.
    ''' </summary>
    Public Sub Upload()
        Try
            Dim TiempoInicial As Integer
            Dim UltimoAcceso As Date
            Dim Resultado As Microsoft.VisualBasic.MsgBoxResult
            subiendo.Visible = True


            ' The remote name is the server, the text from nombrearchup and a fixed ".mdb"
            ' extension; Res is assigned here but declared outside this class.
            Res = MFTP.FechaArchivo("ftp://" & servidorftpText & "/" & nombrearchup.Text + ".mdb", usuarioftpText, contraseñaftpText, UltimoAcceso, True)
            If Res = True Then
                'Seguro que sobreescribe
                If UltimoAcceso > "1/1/2000" Then 'le toque una fecha del qe no existe...
                    Resultado = MsgBox("El archivo ya existe. Fecha del Archivo en Servidor: " & UltimoAcceso & " ¿Desea sobreescribirlo?", MsgBoxStyle.YesNo)
                    If Resultado = MsgBoxResult.Yes Then 'si
                        ' Timer gives seconds since midnight, stored as a whole number; the
                        ' message splits the elapsed time with \ 60 and Mod 60, so 125 seconds
                        ' shows as "2 min. 5 seg.".
                        TiempoInicial = DateAndTime.Timer
                        subiendo.Visible = True
                        ' Overwrites the remote file, shows the transfer dialog (showUI True) and
                        ' uses a 10000 ms connection timeout.
                        My.Computer.Network.UploadFile(ArchivoLocal, "ftp://" & servidorftpText & "/" & nombrearchup.Text + ".mdb", usuarioftpText, contraseñaftpText, True, 10000, CType(-1, FileIO.UICancelOption))
                        MsgBox("Subida completa en: " & Format((DateAndTime.Timer - TiempoInicial) \ 60, "0") & " min. " & Format((DateAndTime.Timer - TiempoInicial) Mod 60, "0") & " seg.")
                        subiendo.Visible = False
                    End If
                End If
            Else 'No hay Archivo
                TiempoInicial = DateAndTime.Timer
                subiendo.Visible = True
                My.Computer.Network.UploadFile(ArchivoLocal, "ftp://" & servidorftpText & "/" & nombrearchup.Text + ".mdb", usuarioftpText, contraseñaftpText, True, 10000, CType(-1, FileIO.UICancelOption))
                MsgBox("Subida completa en: " & Format((DateAndTime.Timer - TiempoInicial) \ 60, "0") & " min. " & Format((DateAndTime.Timer - TiempoInicial) Mod 60, "0") & " seg.")
                subiendo.Visible = False
            End If
            subiendo.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
            subiendo.Visible = False
        End Try
    End Sub
    ''' <summary>
    ''' Checks that the FTP file named from nombrearchdown exists, but the file actually downloaded
    ''' is the one at archivoHTTP. It is saved to ArchivoDestinoTemporal and then applied through
    ''' ActualizarBasedeDatosSQL. Errores is set when the file is not found or when any step throws.
    ''' </summary>
    Friend Sub Download(ByRef archivoHTTP As String)
        Dim TiempoInicial As Integer
        Dim UltimoAcceso As Date
        Dim PathText As String = DirLocal
        Errores = False

        Try
            descargando.Visible = True
            Res = MFTP.FechaArchivo("ftp://" & servidorftpText & "/" & nombrearchdown.Text + ".mdb", usuarioftpText, contraseñaftpText, UltimoAcceso, False)
            If Res = True Then 'Existe el archivo?? exit sub
                If UltimoAcceso > "1/1/2000" Then            'le toque una fecha del qe no existe...    
                    TiempoInicial = DateAndTime.Timer
                    descargando.Visible = True
                    If PathText <> "" Then
                        ' Downloads with an empty user and password, the progress dialog shown, a
                        ' 500 ms connection timeout and overwrite enabled.
                        My.Computer.Network.DownloadFile(New Uri(archivoHTTP), ArchivoDestinoTemporal, "", "", True, 500, True)
                        MsgBox("Descarga completa en: " & Format((DateAndTime.Timer - TiempoInicial) \ 60, "0") & " min. " & Format((DateAndTime.Timer - TiempoInicial) Mod 60, "0") & " seg.")

                        Dim DBConnection As New OleDbConnection
                        ' The connection string embeds the database password from Contraseña. The
                        ' connection is handed over unopened, so opening it is left to
                        ' ActualizarBasedeDatosSQL.
                        DBConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ArchivoDestinoTemporal & ";Persist Security Info=False;Jet OLEDB:Database Password=" & Contraseña & ";"
                        ActualizarBasedeDatosSQL(DBConnection)
                        DBConnection.Dispose()
                    End If

                    descargando.Visible = False
                End If
            Else
                MsgBox("¡No se encontró el archivo!", MsgBoxStyle.Critical)
                Errores = True

            End If
            descargando.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
            Errores = True
            descargando.Visible = False
        End Try
    End Sub
    ''' <summary>
    ''' Saves both file names to the settings so they are remembered between runs; this handler
    ''' carries no Handles clause, so it runs only if something wires it up.
    ''' </summary>
    Friend Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.NombreAchivoUPPrecios = nombrearchup.Text
        My.Settings.NombreArchivoDOWNPrecios = nombrearchdown.Text
        My.Settings.Save()
        MsgBox("¡Configuración Guardada!", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Opens the fixed web address in the default browser through the shell.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://ar.hostg.co/4090")
    End Sub


    ''' <summary>
    ''' Copies the staging file to the path in nombrearchup and overwrites any existing file. A
    ''' failure only shows a message and does not set Errores, so Button1 cannot detect it.
    ''' </summary>
    Public Sub Copiar()
        Try
            ArchivoDestinoTemporal = nombrearchup.Text
            My.Computer.FileSystem.CopyFile(ArchivoLocal, ArchivoDestinoTemporal, True)
            MsgBox("Archivo Copiado a: " & ArchivoDestinoTemporal)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' An empty source name does nothing. Otherwise the date of the last stock update stored in the
    ''' settings is shown first.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If nombrearchdown.Text = "" Then
            Exit Sub
        End If
        MsgBox("última actualización de Stock el: " & My.Settings.FechaStock)
        Try
            ' The interface branch hands the file name to ImportarStock and skips ImportarDatos.
            ' Both branches then reach ActualizarTodasLasBD, unless the user answers No, an
            ' exception is thrown or ImportarDatos reports Errores.
            If AbrirInterface.Checked = True Then 'abre interface de importación
                ImportarStock.nombrearchdown.Text = nombrearchdown.Text
                ImportarStock.ShowDialog()
                ImportarStock.Close()
            Else
                ProgressBar1.Value = 0
                ArchivoDestinoTemporal = nombrearchdown.Text
                ' The file's last write time is turned into text for the confirmation prompt;
                ' GetFileInfo reads it from ArchivoDestinoTemporal, just set from nombrearchdown.
                Dim FechaArchivo As String = My.Computer.FileSystem.GetFileInfo(ArchivoDestinoTemporal).LastWriteTime
                Dim result As Microsoft.VisualBasic.MsgBoxResult
                result = MsgBox("El Archivo de Datos a sido modificado en la fecha: " & FechaArchivo & " si Continua se agregará a la base de datos Ventas.mdb ¿continuar?", MsgBoxStyle.YesNo)
                If result = Microsoft.VisualBasic.MsgBoxResult.No Then Exit Sub
                ImportarDatos()
                ' The early return in ImportarDatos for a file with zero articles leaves Errores
                ' False, so that case still goes on to ActualizarTodasLasBD.
                If Errores Then Exit Sub
            End If
            'Actualiza Todas las bases de datos con los datos de Ventas.mdb
            ActualizarTodasLasBD()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Friend Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cadena = ""
        Dim d As String
        d = "C:\"
        Cadena = Vsn(d).ToString
        Cadena2 = Cadena & "-" & My.User.CurrentPrincipal.Identity.Name.Replace("\", "-") & "-Precios"
        nombrearchup.Text = Cadena2
        nombrearchdown.Text = Cadena2
    End Sub
    ''' <summary>
    ''' Runs in two phases. First, nine DELETEs clear the staging file over one open dbConnection2,
    ''' moving the progress bar from 0 to 90. Then nine cross-file INSERTs copy the local tables
    ''' into it, moving it from 100 to 180 in steps of 10. On an exception the message is shown and
    ''' Errores is set, which stops Button1 before Copiar.
    ''' </summary>
    Public Sub ExportarDatos()
        Errores = False
        Try
            Label2.Text = "Limpiando Base de Datos temporal 'ArticulosYDatos.mdb'..."
            Label2.Visible = True
            ' DoEvents lets the label and progress bar repaint between the blocking database
            ' calls.
            Application.DoEvents()
            ProgressBar1.Visible = True
            Dim ocmd As New OleDbCommand
            dbConnection2.Open()
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = 180
            Label2.Text = "Limpiando 'Articulos'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ' The DELETE * form is the Access SQL dialect; each table is emptied so the later
            ' INSERTs do not add duplicates to rows left from an earlier export.
            ocmd.CommandText = ("DELETE * from Articulos")
            ocmd.Connection = dbConnection2
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 10
            Label2.Text = "Limpiando 'Secciones'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Secciones")
            ocmd.Connection = dbConnection2
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 20
            Label2.Text = "Limpiando 'Rubros'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Rubros")
            ocmd.Connection = dbConnection2
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 30
            Label2.Text = "Limpiando 'Marcas'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Marcas")
            ocmd.Connection = dbConnection2
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 40
            Label2.Text = "Limpiando 'Envases'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Envases")
            ocmd.Connection = dbConnection2
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 50
            Label2.Text = "Limpiando 'Unidades'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Unidades")
            ocmd.Connection = dbConnection2
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 60
            Label2.Text = "Limpiando 'Proveedores'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Proveedores")
            ocmd.Connection = dbConnection2
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 70
            Label2.Text = "Limpiando 'Promociones'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Promociones")
            ocmd.Connection = dbConnection2
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 80
            Label2.Text = "Limpiando 'Combos'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Combos")
            ocmd.Connection = dbConnection2
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 90
            ' The staging connection is closed before copying, because the INSERTs below reach the
            ' staging file by its path from inside a statement run on dbConnection.
            dbConnection2.Close()

            Label2.Text = "Copiando 'Secciones'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection
            ocmd.CommandType = CommandType.Text
            ' The target and source are each named as a bracketed path plus password, so one
            ' command on dbConnection moves rows between the two files. SELECT * needs both files
            ' to have the same columns in each table.
            ocmd.CommandText = "INSERT INTO [" & dbConnection2.DataSource & ";Pwd=" & Contraseña & "].[Secciones] SELECT * FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Secciones] IN [Secciones] "
            dbConnection.Open()
            ocmd.ExecuteNonQuery()
            dbConnection.Close()

            ProgressBar1.Value = 100
            Label2.Text = "Copiando 'Rubros'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection2.DataSource & ";Pwd=" & Contraseña & "].[Rubros] SELECT * FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Rubros] IN [Rubros] "
            dbConnection.Open()
            ocmd.ExecuteNonQuery()
            dbConnection.Close()

            ProgressBar1.Value = 110
            Label2.Text = "Copiando 'Marcas'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection2.DataSource & ";Pwd=" & Contraseña & "].[Marcas] SELECT * FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Marcas] IN [Marcas] "
            dbConnection.Open()
            ocmd.ExecuteNonQuery()
            dbConnection.Close()

            ProgressBar1.Value = 120
            Label2.Text = "Copiando 'Envases'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection2.DataSource & ";Pwd=" & Contraseña & "].[Envases] SELECT * FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Envases] IN [Envases] "
            dbConnection.Open()
            ocmd.ExecuteNonQuery()
            dbConnection.Close()

            ProgressBar1.Value = 130
            Label2.Text = "Copiando 'Unidades'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection2.DataSource & ";Pwd=" & Contraseña & "].[Unidades] SELECT * FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Unidades] IN [Unidades] "
            dbConnection.Open()
            ocmd.ExecuteNonQuery()
            dbConnection.Close()

            ProgressBar1.Value = 140
            Label2.Text = "Copiando 'Proveedores'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection2.DataSource & ";Pwd=" & Contraseña & "].[Proveedores] SELECT * FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Proveedores] IN [Proveedores] "
            dbConnection.Open()
            ocmd.ExecuteNonQuery()
            dbConnection.Close()

            ProgressBar1.Value = 150
            Label2.Text = "Copiando 'Articulos'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection
            ocmd.CommandType = CommandType.Text
            ' Articulos is copied after the six lookup tables and before Promociones and Combos;
            ' ImportarDatos copies them in the same order.
            ocmd.CommandText = "INSERT INTO [" & dbConnection2.DataSource & ";Pwd=" & Contraseña & "].[Articulos] SELECT * FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Articulos] IN [Articulos] "
            dbConnection.Open()
            ocmd.ExecuteNonQuery()
            dbConnection.Close()

            ProgressBar1.Value = 160
            Label2.Text = "Copiando 'Promociones'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection2.DataSource & ";Pwd=" & Contraseña & "].[Promociones] SELECT * FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Promociones] IN [Promociones] "
            dbConnection.Open()
            ocmd.ExecuteNonQuery()
            dbConnection.Close()

            ProgressBar1.Value = 170
            Label2.Text = "Copiando 'Combos'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection2.DataSource & ";Pwd=" & Contraseña & "].[Combos] SELECT * FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Combos] IN [Combos] "
            dbConnection.Open()
            ocmd.ExecuteNonQuery()
            dbConnection.Close()

            ProgressBar1.Value = 180
            ' This method does not send the file; Button1 calls Copiar afterwards.
            Label2.Text = "Datos Copiados, Subiendo Archivo..."
            Application.DoEvents()


        Catch ex As Exception
            MsgBox(ex.Message)
            Errores = True
        End Try

    End Sub
    ''' <summary>
    ''' Replaces the local tables with those of the file in ArchivoDestinoTemporal. It first rejects
    ''' a file with no articles, then snapshots the local Articulos, wipes nine local tables and
    ''' inserts the incoming rows. When actualizar is checked it also rewrites each article's Stock.
    ''' The progress bar runs from 0 to 200. Errores is set only when an exception is caught.
    ''' </summary>
    Public Sub ImportarDatos()
        Errores = False
        Try
            Dim num As Integer
            Dim ocmd As New OleDbCommand
            Dim ocmd2 As New OleDbCommand


            ' The connection string is rebuilt on every call, so a new ArchivoDestinoTemporal
            ' takes effect without reopening the form.
            dbConnection3.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ArchivoDestinoTemporal & ";Persist Security Info=false;Jet OLEDB:Database Password=" & Contraseña & ";"
            dbConnection3.Open()
            ocmd = New OleDbCommand("SELECT * FROM Articulos", dbConnection3)
            dbDataTable3.Clear()
            dbAdapter3.SelectCommand = ocmd
            dbAdapter3.Fill(dbDataTable3)
            Application.DoEvents()
            num = 0
            num = dbDataTable3.Rows.Count
            ' A file with zero rows in Articulos stops the import before any local table is
            ' touched.
            If num = 0 Then
                MsgBox("Error en el Archivo, la cantidad de Artículos es 0 , no se puede Continuar")
                Exit Sub
            End If
            MsgBox("Se importarán " & num & " Artículos")
            dbConnection3.Close()

            'ACA ARMA LAS CONSULTAS SQL PARA ACTUALIZAR EL STOCK NUEVO---
            '---------------------------------------------------------------------
            Dim FechaStockActual As Date
            Dim FechaStockViejo As Date
            Dim codigodebarras As String
            Dim DescripcionDB As String

            Label2.Text = "Limpiando Base de Datos 'Ventas.mdb'..."
            Label2.Visible = True
            Application.DoEvents()
            ProgressBar1.Visible = True
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = 200
            Label2.Text = "Cargando datos 'Articulos'..."
            dbConnection3.Open()
            dbDataTable3.Clear()
            dbAdapter3.SelectCommand = New OleDbCommand("Select * from Articulos", dbConnection3)
            dbAdapter3.Fill(dbDataTable3)
            ProgressBar1.Value = 5
            ' dbConnection stays open from here until after the stock loop, because the DELETEs
            ' and the per-article UPDATEs all run on it.
            dbConnection.Open()
            dbDataTable2.Clear()
            dbAdapter2.SelectCommand = New OleDbCommand("Select * from Articulos", dbConnection)
            ' The local articles must be read into dbDataTable2 before the DELETE below;
            ' afterwards the previous stock and stock dates exist only in this snapshot.
            dbAdapter2.Fill(dbDataTable2)
            Label2.Text = "Limpiando 'Articulos'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Articulos")
            ocmd.Connection = dbConnection
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 10
            Label2.Text = "Limpiando 'Secciones'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Secciones")
            ocmd.Connection = dbConnection
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 20
            Label2.Text = "Limpiando 'Rubros'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Rubros")
            ocmd.Connection = dbConnection
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 30
            Label2.Text = "Limpiando 'Marcas'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Marcas")
            ocmd.Connection = dbConnection
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 40
            Label2.Text = "Limpiando 'Envases'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Envases")
            ocmd.Connection = dbConnection
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 50
            Label2.Text = "Limpiando 'Unidades'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Unidades")
            ocmd.Connection = dbConnection
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 60
            Label2.Text = "Limpiando 'Proveedores'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Proveedores")
            ocmd.Connection = dbConnection
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 70
            Label2.Text = "Limpiando 'Promociones'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Promociones")
            ocmd.Connection = dbConnection
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 80
            Label2.Text = "Limpiando 'Combos'..."
            Application.DoEvents()
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = ("DELETE * from Combos")
            ocmd.Connection = dbConnection
            ocmd.ExecuteNonQuery()

            ProgressBar1.Value = 90

            ' Replaces dbDataTable3's contents with a single count row; the full article list is
            ' reloaded before the stock loop.
            ocmd = New OleDbCommand("SELECT count(CodBarras) as cantidad FROM Articulos", dbConnection3)
            dbDataTable3.Clear()
            dbAdapter3.SelectCommand = ocmd
            dbAdapter3.Fill(dbDataTable3)
            Application.DoEvents()
            dbConnection3.Close()

            If actualizar.Checked = True Then
                Label2.Text = "Borrando 'Articulos'..."
                Application.DoEvents()
                ocmd.Connection = dbConnection3
                ocmd.CommandType = CommandType.Text
                ' Runs through dbConnection3 but targets the local file by path, deleting local
                ' articles whose barcode does not appear in the incoming file.
                ocmd.CommandText = "DELETE  Articulos.* FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Articulos] WHERE Articulos.CodBarras NOT IN (SELECT Articulos.CodBarras FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Articulos])"
                dbConnection3.Open()
                ocmd.ExecuteNonQuery()
                dbConnection3.Close()
            End If
            ProgressBar1.Value = 100
            Label2.Text = "Copiando 'Secciones'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection3
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Secciones] SELECT * FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Secciones] IN [Secciones] "
            dbConnection3.Open()
            ocmd.ExecuteNonQuery()
            dbConnection3.Close()

            ProgressBar1.Value = 110
            Label2.Text = "Copiando 'Rubros'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection3
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Rubros] SELECT * FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Rubros] IN [Rubros] "
            dbConnection3.Open()
            ocmd.ExecuteNonQuery()
            dbConnection3.Close()

            ProgressBar1.Value = 120
            Label2.Text = "Copiando 'Marcas'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection3
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Marcas] SELECT * FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Marcas] IN [Marcas] "
            dbConnection3.Open()
            ocmd.ExecuteNonQuery()
            dbConnection3.Close()

            ProgressBar1.Value = 130
            Label2.Text = "Copiando 'Envases'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection3
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Envases] SELECT * FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Envases] IN [Envases] "
            dbConnection3.Open()
            ocmd.ExecuteNonQuery()
            dbConnection3.Close()

            ProgressBar1.Value = 140
            Label2.Text = "Copiando 'Unidades'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection3
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Unidades] SELECT * FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Unidades] IN [Unidades] "
            dbConnection3.Open()
            ocmd.ExecuteNonQuery()
            dbConnection3.Close()

            ProgressBar1.Value = 150
            Label2.Text = "Copiando 'Proveedores'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection3
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Proveedores] SELECT * FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Proveedores] IN [Proveedores] "
            dbConnection3.Open()
            ocmd.ExecuteNonQuery()
            dbConnection3.Close()

            ProgressBar1.Value = 160
            Label2.Text = "Copiando 'Articulos'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection3
            ocmd.CommandType = CommandType.Text
            ' Every incoming article is inserted here, whether or not actualizar is checked.
            ocmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Articulos] SELECT * FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Articulos] IN [Articulos] "
            dbConnection3.Open()
            ocmd.ExecuteNonQuery()
            dbConnection3.Close()

            If actualizar.Checked = True Then
                Label2.Text = "Agregando 'Articulos'..."
                Application.DoEvents()
                ocmd.Connection = dbConnection3
                ocmd.CommandType = CommandType.Text
                ' Inserts only the incoming rows whose CodBarras is not already in the local
                ' Articulos, so barcodes copied by the previous statement are not added twice.
                ocmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Articulos]  SELECT * FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Articulos] WHERE Articulos.CodBarras NOT IN ( SELECT  Articulos.CodBarras  FROM [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Articulos])"
                dbConnection3.Open()
                ocmd.ExecuteNonQuery()
                dbConnection3.Close()
            End If


            ProgressBar1.Value = 170
            Label2.Text = "Copiando 'Promociones'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection3
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Promociones] SELECT * FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Promociones] IN [Promociones] "
            dbConnection3.Open()
            ocmd.ExecuteNonQuery()
            dbConnection3.Close()

            ProgressBar1.Value = 180
            Label2.Text = "Copiando 'Combos'..."
            Application.DoEvents()
            ocmd.Connection = dbConnection3
            ocmd.CommandType = CommandType.Text
            ocmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Combos] SELECT * FROM [" & dbConnection3.DataSource & ";Pwd=" & Contraseña & "].[Combos] IN [Combos] "
            dbConnection3.Open()
            ocmd.ExecuteNonQuery()
            dbConnection3.Close()


            ProgressBar1.Value = 190

            ' Stock merge. For each incoming article, new stock = previous local stock + Stock
            ' Nuevo × PorcentajeStock / 100, applied only when Stock Nuevo is positive and its
            ' date is later than the previous local date. Otherwise the previous local stock is
            ' written back unchanged.
            If actualizar.Checked = True Then
                dbConnection3.Open()
                dbDataTable3.Clear()
                dbAdapter3.SelectCommand = New OleDbCommand("Select * from Articulos", dbConnection3)
                dbAdapter3.Fill(dbDataTable3)
                Application.DoEvents()

                Label2.Text = "Actualizando 'Stock'..."

                Dim y As Integer
                Dim CodSeccion As Integer
                Dim CodRubro As Integer
                Dim CodMarca As Integer
                Dim CodEnvase As Integer
                Dim CodUnidad As Integer
                Dim drs() As DataRow
                Dim stock1 As Decimal
                Dim stock2 As Decimal
                Dim stocknuevo As Decimal

                For y = 0 To dbDataTable3.Rows.Count - 1  'TOdo dbdatatable3 es cargado desde el archivo acrualizados.
                    Label2.Text = "Actualizando 'Stock'..." & y + 1 & " de " & dbDataTable3.Rows.Count
                    Application.DoEvents()
                    'armar sentencia SQL que levare al MDB como actualizacioon
                    codigodebarras = dbDataTable3.Rows(y)("CodBarras")
                    CodSeccion = dbDataTable3.Rows(y)("CodSeccion")
                    CodRubro = dbDataTable3.Rows(y)("CodRubro")
                    CodMarca = dbDataTable3.Rows(y)("CodMarca")
                    CodEnvase = dbDataTable3.Rows(y)("CodEnvase")
                    CodUnidad = dbDataTable3.Rows(y)("CodUnidad")
                    DescripcionDB = dbDataTable3.Rows(y)("Descripcion")
                    ' A null Stock Nuevo counts as 0, which fails the stocknuevo > 0 test, so that
                    ' article keeps its previous stock.
                    stocknuevo = IIf(IsDBNull((dbDataTable3.Rows(y)("Stock Nuevo"))), 0, (dbDataTable3.Rows(y)("Stock Nuevo")))
                    ' A null date becomes 1/1/2000, the same default used for the local side, so
                    ' it is never later than a local default and adds no stock.
                    FechaStockActual = IIf(IsDBNull((dbDataTable3.Rows(y)("Fecha Stock Nuevo"))), "1/1/2000", (dbDataTable3.Rows(y)("Fecha Stock Nuevo")))  'Fecha: Stock Nuevo
                    ' The lookup runs against dbDataTable2, the local articles as they were before
                    ' the import, so stock2 is this branch's own Stock for this barcode.
                    ' Apostrophes are doubled so a barcode containing one does not break the
                    ' filter expression.
                    drs = dbDataTable2.Select("CodBarras ='" & codigodebarras.Replace("'", "''") & "'")
                    stock1 = 0
                    stock2 = 0
                    Try
                        ' When no local row has this barcode, drs is an empty array and drs(0)
                        ' throws; the Catch below then supplies stock 0 and date 1/1/2000, so the
                        ' incoming quantity is added to zero.
                        If IsNothing(drs(0)) Then
                            stock2 = 0
                            FechaStockViejo = "1/1/2000"
                        Else
                            stock2 = IIf(IsDBNull((drs(0)("Stock"))), 0, (drs(0)("Stock"))) 'Caso: Si esta el codigo de barras Consulto el Stock
                            FechaStockViejo = IIf(IsDBNull((drs(0)("Fecha Stock Nuevo"))), "1/1/2000", (drs(0)("Fecha Stock Nuevo")))
                        End If
                    Catch ex As Exception
                        stock2 = 0
                        FechaStockViejo = "1/1/2000"
                    End Try
                    stock1 = stock2 'Guardo stock Actual.
                    If (stocknuevo > 0) AndAlso (FechaStockActual > FechaStockViejo) Then
                        ' Unit code 0 truncates the added amount with Int; other units keep
                        ' decimals. With previous stock 10, Stock Nuevo 7 and 50%, the addition is
                        ' 3.5, giving 13 for unit 0 and 13.5 otherwise.
                        If CodUnidad = 0 Then 'VAMOS DE A LOS KG... 
                            stock1 = stock2 + Int(stocknuevo * PorcentajeStock.Value / 100) 'Stock Actual para poder actualizar.
                        Else
                            stock1 = stock2 + (stocknuevo * PorcentajeStock.Value / 100) 'Actualizar en el MDB el stock actual... 
                        End If
                    End If
                    ocmd.CommandType = CommandType.Text
                    ' The stock value is placed into the SQL as quoted text and formatted by the
                    ' current culture, while the barcode goes through the positional ? parameter.
                    ' The parameter list is cleared each pass because ocmd is reused.
                    ocmd.CommandText = "UPDATE Articulos SET Stock='" & stock1 & "' WHERE CodBarras=?" 'Actualizar Stock Nuevo y Fecha Stock Nuevo --> Son las cantidades que hemos comprado.
                    ocmd.Parameters.Clear()
                    ocmd.Parameters.AddWithValue("CodBarras", codigodebarras)
                    ocmd.Connection = dbConnection
                    ocmd.ExecuteNonQuery()
                    Application.DoEvents()
                Next

                ' After the loop, FechaStockActual holds only the last row's date. The saved stock
                ' date moves forward only when that date is later than the stored one.
                If FechaStockActual > My.Settings.FechaStock Then
                    My.Settings.FechaStock = FechaStockActual
                    My.Settings.Save()
                End If


                dbConnection3.Close()
            End If
            dbConnection.Close()
            ProgressBar1.Value = 200
            Label2.Text = "Datos Copiados..."
            Application.DoEvents()
            MsgBox("¡Datos Incorporados a la Base de Datos con Éxito!", MsgBoxStyle.Information)
        Catch ex As Exception
            ' Both connections are closed on failure so the files are released; closing an already
            ' closed OleDbConnection does nothing.
            dbConnection3.Close()
            dbConnection.Close()
            MsgBox(ex.Message)
            Errores = True
        End Try

    End Sub
    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        ' With On Error Resume Next, any failing line is skipped. If the dialog is cancelled,
        ' FileName stays empty, so nombrearchdown is cleared and Button2_Click_1 then does
        ' nothing.
        On Error Resume Next
        OpenFileDialog1.InitialDirectory = (InicioCarga.PathArchivo & "\Autoback")
        OpenFileDialog1.Title = "Importar Datos"
        ' Lists specific backup and sales database name patterns and any .mdb file, plus an
        ' all-files entry.
        OpenFileDialog1.Filter = "Archivos Base de Datos(.mdb)|BackUpventas.mdb;ventas.mdb;V-??????.mdb;V-??????.rar;AB??????.mdb;*.mdb|Todos los Archivos (*.*)|*.*"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        nombrearchdown.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The selected path is preset, so cancelling the dialog still produces a name in the
        ' PathArchivo folder; the dialog result is not checked.
        FolderBrowserDialog1.SelectedPath = InicioCarga.PathArchivo
        FolderBrowserDialog1.Description = "Exportar Datos"
        FolderBrowserDialog1.ShowDialog()
        nombrearchup.Text = FolderBrowserDialog1.SelectedPath & "\" & "PrecioArticulosYDatos.mdb"
    End Sub

    ''' <summary>
    ''' Export is a two-step sequence: fill the staging file, then copy it to nombrearchup, with
    ''' Errores from ExportarDatos gating the copy.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If nombrearchup.Text = "" Then
            Exit Sub
        End If
        ProgressBar1.Value = 0
        ExportarDatos()
        If Errores Then Exit Sub
        Copiar()
    End Sub
    Private Sub ExportarImportarPrecios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the stock percentage used by the stock merge in ImportarDatos.
        PorcentajeStock.Value = My.Settings.PorcentajeStock
        ProgressBar1.Value = 0
    End Sub
    Private Sub CmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the new percentage to the in-memory settings only; nothing here calls Save, so it is
    ''' persisted only when another Save runs, such as those in Button3_Click or ImportarDatos.
    ''' </summary>
    Private Sub PorcentajeStock_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorcentajeStock.ValueChanged
        My.Settings.PorcentajeStock = PorcentajeStock.Value
    End Sub
End Class
