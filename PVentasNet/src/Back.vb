''' <summary>
''' Copies the sales database Ventas.mdb from InicioCarga.PathArchivo into a folder the user picks,
''' either as a plain file copy or as a RAR archive built by running winrar95 from the application's
''' own folder. Load and the two option buttons keep Label2 showing the dated file name that will be
''' produced, and Command1 fills Text13 from a folder dialog. Command25 then builds the target path
''' from Text13 and the chosen option, asks before replacing an existing file, and copies or
''' compresses. For compression it calls ShellAndLoop, which starts the external program and polls
''' its exit code so the handler can wait for it while the form keeps processing events.
''' </summary>
Friend Class Back
	Inherits System.Windows.Forms.Form

    Dim NombreArchivo As String
    Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
    Private Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer

    Private Const STILL_ACTIVE As Short = &H103s
    Private Const PROCESS_QUERY_INFORMATION As Short = &H400s
    Private Const SYNCHRONIZE As Integer = &H100000
    Private Const WAIT_FAILED As Short = -1
    Private Const WAIT_OBJECT_0 As Short = 0
    Private Const WAIT_ABANDONED As Integer = 128
    Private Const WAIT_TIMEOUT As Integer = 258

    Private Const IGNORE As Short = 0
    Private Const INFINITE As Short = -1

    ' Window Styles.
    Private Const SW_HIDE As Short = 0
    Private Const SW_SHOWNORMAL As Short = 1
    Private Const SW_SHOWMINIMIZED As Short = 2
    Private Const SW_SHOWMAXIMIZED As Short = 3
    Private Const SW_SHOWNOACTIVATE As Short = 4
    Private Const SW_SHOW As Short = 5
    Private Const SW_MINIMIZE As Short = 6
    Private Const SW_SHOWMINNOACTIVE As Short = 7
    Private Const SW_SHOWNA As Short = 8
    Private Const SW_RESTORE As Short = 9

    Private Const WM_CLOSE As Short = &H10s

    Private Const GW_HWNDNEXT As Short = 2
    Private Const GW_OWNER As Short = 4

    Dim Arch As String

    ''' <summary>
    ''' Returns the launched process's exit code. If Shell itself fails, it returns &amp;H80040000
    ''' plus the VB error number instead, so any nonzero result means failure to a caller that tests
    ''' against zero. An ExecMode outside Hide..MinimizedNoFocus is replaced with MinimizedNoFocus.
    ''' </summary>
    Private Function ShellAndLoop(ByVal JobToDo As String, Optional ByRef ExecMode As Object = Nothing) As Integer

        Dim ProcessID As Integer, hProcess As Integer, lpExitCode As Integer

        ' If user doesn't specify an execution mode
        ' set it to MinimizedNoFocus
        If IsNothing(ExecMode) Then ExecMode = AppWinStyle.MinimizedNoFocus

        ' Avoid Stupid Execution Modes
        If ExecMode < AppWinStyle.Hide Or ExecMode > AppWinStyle.MinimizedNoFocus Then _
            ExecMode = AppWinStyle.MinimizedNoFocus

        ' Resume Next lets a failed launch be detected through Err below instead of raising, and
        ' On Error GoTo 0 restores normal error handling once the launch has succeeded.
        On Error Resume Next
        ProcessID = Shell(JobToDo, ExecMode)

        If Err.Number Then
            ShellAndLoop = &H80040000 + Err.Number
            Exit Function
        End If
        On Error GoTo 0

        ' Query-information access is all that GetExitCodeProcess needs on this handle.
        hProcess = OpenProcess(PROCESS_QUERY_INFORMATION, IGNORE, ProcessID)

        ' Loop while waiting for the program to finish.
        Do
            ' Polls every 100 ms until the code stops being STILL_ACTIVE. DoEvents keeps the form
            ' repainting and responding while the external program runs.
            GetExitCodeProcess(hProcess, lpExitCode)
            Application.DoEvents()
            Sleep(100)
        Loop While lpExitCode = STILL_ACTIVE
        ' Close the handle and return the exit code for process.
        CloseHandle(hProcess)
        ShellAndLoop = lpExitCode


    End Function
	
	
	Private Sub Command22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command22.Click
		Me.Close()
	End Sub
	
	Private Sub Command25_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command25.Click
		Try
            Call InicioCarga.CambiarCursor()
            Dim DesArchivo As String = InicioCarga.PathArchivo & "\Ventas.mdb"
            ' A trailing backslash is ensured so the file name below can be appended directly:
            ' "C:\Backup" becomes "C:\Backup\V-ddMMyy.mdb".
            NombreArchivo = Text13.Text
            If Not NombreArchivo.EndsWith("\") Then
                NombreArchivo = NombreArchivo + "\"
            End If
            Dim ArchivoDestino As String = ""
            ' The name uses a two-digit day, month and year, so a second backup on the same day to
            ' the same folder collides with the first.
            If _Option1_0.Checked = True Then 'Hay q comprimir el archivo
                ArchivoDestino = NombreArchivo & "V-" & Format(Now, "ddMMyy") & ".rar"
            Else
                ArchivoDestino = NombreArchivo + "V-" & Format(Now, "ddMMyy") & ".mdb"
            End If
            Dim ArchLibre As String
            ' Dir returns an empty string when nothing matches, so a non-empty result means the
            ' target already exists.
            ArchLibre = Dir(ArchivoDestino)
            If ArchLibre <> "" Then
                ' The cursor is reset so the confirmation box isn't shown under a wait cursor.
                Me.Cursor = Cursors.Default
                Dim resp As Double
                resp = MsgBox("El Archivo ya existe" & vbCr & "¿Desea Reemplazarlo?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "Backup")
                If resp = vbNo Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor
                ' The old file is deleted before the new one is written, so declining above leaves
                ' the existing backup untouched.
                Kill(ArchivoDestino)
            End If
            Me.Cursor = Cursors.WaitCursor
            If DesArchivo = ArchivoDestino Then
                Me.Cursor = Cursors.Default
                MsgBox("No se puede copiar el Archivo a su mismo directorio", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Backup")
                Exit Sub
            End If
            If _Option1_0.Checked = True Then
                ' The executable, archive and source paths are each wrapped in quotes so folders
                ' containing spaces survive as single arguments.
                Dim CodigoSalida As Integer = Me.ShellAndLoop("""" & My.Application.Info.DirectoryPath & "\winrar95"" a -o+ -vd -rr4 -m2 -mdd -tk -v """ & ArchivoDestino & """ """ & DesArchivo & """", AppWinStyle.NormalFocus)
                ' A nonzero code, including the value ShellAndLoop returns when the launch fails,
                ' is thrown and reported by the Catch below.
                If CodigoSalida <> 0 Then
                    Me.Cursor = Cursors.Default
                    Throw New Exception("No se pudo comprimir el archivo. Código: " & CodigoSalida)
                End If
                Me.Cursor = Cursors.Default
                MsgBox("Archivo Copiado", MsgBoxStyle.Information)
            Else

                Dim fs As Object
                fs = CreateObject("Scripting.FileSystemObject")
                ' Late-bound FileSystemObject copy, with True allowing an existing target to be
                ' overwritten.
                fs.CopyFile(DesArchivo, ArchivoDestino, True)
                Me.Cursor = Cursors.Default
                MsgBox("Archivo Copiado", MsgBoxStyle.Information)
            End If
            InicioCarga.MOk()
            Me.Close()

        Catch ex As Exception
            ' MOk is called on the error path as well as after success, but the form stays open
            ' here so the user can retry.
            InicioCarga.MOk()
            MsgBox(ex.Message)
        End Try
	End Sub
	
	Private Sub Back_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The default .mdb name matches the plain-copy choice. The option handlers below swap the
        ' extension so the label always names the file Command25 will write.
        Arch = "V-" & Format(Now, "ddMMyy") & ".mdb"
        Label2.Text = "Archivo: " & Arch
        FolderBrowserDialog1.SelectedPath = InicioCarga.PathArchivo
        Text13.Text = InicioCarga.PathArchivo
	End Sub
	
	Private Sub _Option1_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Option1_1.CheckedChanged
        Arch = "V-" & Format(Now, "ddMMyy") & ".mdb"
        Label2.Text = "Archivo: " & Arch
	End Sub
	
	Private Sub _Option1_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Option1_0.CheckedChanged
        Arch = "V-" & Format(Now, "ddMMyy") & ".rar"
        Label2.Text = "Archivo: " & Arch
	End Sub
	
	Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        FolderBrowserDialog1.SelectedPath = InicioCarga.PathArchivo
        FolderBrowserDialog1.Description = "Realizar Back Up de Ventas.mdb"
        FolderBrowserDialog1.ShowDialog()
		' If the dialog is cancelled, SelectedPath keeps the value set above, so Text13 falls back
		' to InicioCarga.PathArchivo.
		Text13.Text = FolderBrowserDialog1.SelectedPath
	End Sub
End Class
