' Lets the user choose and save the folder that holds Ventas.mdb. On load, the folder saved under
' Sigla is read back, with a fallback to the app's data or install folder. Saving works only once
' Ventas.mdb is found in the chosen folder.
Option Strict Off
Option Explicit On
Friend Class Direcc
	Inherits System.Windows.Forms.Form
	Public ArchivoBD, ArchivoBDato, Archivo As String
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		On Error Resume Next
		OpenFileDialog1.Title = "Dirección de la Base de Datos Ventas.mdb"
		OpenFileDialog1.InitialDirectory = Text13.Text
		OpenFileDialog1.FileName = ""
		OpenFileDialog1.ShowDialog()
		' Cuts the file name and its separator from the chosen path. For "C:\Datos\Ventas.mdb", 19
		' - 10 - 1 = 8 leaves "C:\Datos". If the dialog is cancelled, the error is skipped and the
		' box keeps its old text.
		Text13.Text = OpenFileDialog1.FileName.Substring(0, OpenFileDialog1.FileName.Length - Dir(OpenFileDialog1.FileName, FileAttribute.Normal).Length - 1)
	End Sub
	
	Private Sub Command22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command22.Click
		Me.Close()
	End Sub
	
	Private Sub Command25_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command25.Click
		Dim Retorno As Boolean
		On Error GoTo Error1
		ArchivoBD = Text13.Text
		' Dir returns an empty string when the file is absent, so this is the existence check.
		Archivo = Dir(ArchivoBD & "\Ventas.mdb", FileAttribute.Normal)
		ArchivoBDato = ArchivoBD & "\Ventas.mdb"
		If Archivo = "" Then
			MsgBox("No se encuentra la Base de Datos en esa ubicación", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		Retorno = RegAPISPass.RegDir(Text13.Text, Sigla)
		' At startup the form only closes, without setting PathArchivo or asking for a restart.
		If Inicio = True Then
			Me.Close()
			Exit Sub
		End If
		PathArchivo = ArchivoBD
		MsgBox("¡¡¡Reinicie la Aplicación!!!")
        Me.Close()
        Exit Sub
		
Error1: 
        Rest.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical, "¡Error!")
    End Sub

    Private Sub Direcc_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ArchivoBD = RegAPISPass.LeeDir(Sigla)
        Archivo = Dir(ArchivoBD & "\Ventas.mdb", FileAttribute.Normal)
        ArchivoBDato = ArchivoBD & "\Ventas.mdb"
        Text13.Text = ArchivoBD
        If Archivo = "" Then
            ' Tries the network-deployment data folder first, otherwise the application's own
            ' folder.
            If Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
                Text13.Text = Deployment.Application.ApplicationDeployment.CurrentDeployment.DataDirectory
            Else
                Text13.Text = My.Application.Info.DirectoryPath
            End If
            ArchivoBD = Text13.Text
            Archivo = Dir(ArchivoBD & "\Ventas.mdb", FileAttribute.Normal)
            ArchivoBDato = ArchivoBD & "\Ventas.mdb"
            Text13.Text = ArchivoBD
            ' If no folder holds Ventas.mdb, the box is left empty so the user must browse.
            If Archivo = "" Then
                Text13.Text = ""
            End If
        End If
    End Sub

End Class
