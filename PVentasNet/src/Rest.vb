#Region " Imports "
Imports System.Runtime.InteropServices
Imports Microsoft

#End Region

Public Class Rest
#Region " Declaraciones de Shell "
    Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
    Private Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
    Private Const STILL_ACTIVE As Short = 259   '  Mira el API para GetExitCodeProcess
    Private Const PROCESS_QUERY_INFORMATION As Short = 1024 'Mira el API para OpenProcess
    Private Const SYNCHRONIZE As Integer = &H100000
    Private Const WAIT_FAILED As Short = -1
    Private Const WAIT_OBJECT_0 As Short = 0
    Private Const WAIT_ABANDONED As Integer = &H80
    Private Const WAIT_TIMEOUT As Integer = &H102
    Private Const IGNORE As Short = 0 ' Ignora la llamada

    Private Const INFINITE As Short = -1 '  Espera Infinitamente

    ' Propiedades del Estilo de Ventana
    '-------------------------------------------------------
    ' Oculta la ventana y activa otra ventana
    Private Const SW_HIDE As Short = 0
    '  Activa y muestra una ventana. Si está minimizada o
    '  maximizada, el sistema la restaura a su tamaño y
    '  posición original. Una aplicación debe especificar
    '  esta bandera al mostrar la ventana por primera vez.
    Private Const SW_SHOWNORMAL As Short = 1
    ' Activa la ventana y la muestra como ventana minimizada
    Private Const SW_SHOWMINIMIZED As Short = 2
    ' Activa la ventana y la muestra como ventana maximizada
    Private Const SW_SHOWMAXIMIZED As Short = 3
    ' Muestra la ventana en su estado actual. La ventana
    ' activa permanece activa
    Private Const SW_SHOWNOACTIVATE As Short = 4

    ' Activa la ventana y la muestra en su tamaño y
    ' posición actuales
    Private Const SW_SHOW As Short = 5

    ' Minimiza la ventana especificada y activa la
    ' siguiente de nivel superior en el Z-order
    Private Const SW_MINIMIZE As Short = 6

    ' Muestra la ventana como ventana minimizada. La
    ' ventana activa permanece activa
    Private Const SW_SHOWMINNOACTIVE As Short = 7

    ' Muestra la ventana en su estado actual. La ventana
    ' activa permanece activa
    Private Const SW_SHOWNA As Short = 8

    ' Activa y muestra la ventana. Si está minimizada o
    ' maximizada, el sistema la restaura a su tamaño y
    ' posición original. Una aplicación debe especificar
    ' esta bandera al restaurar la ventana minimizada
    Private Const SW_RESTORE As Short = 9

    ' Cierra la ventana.
    Private Const WM_CLOSE As Short = 16

    Private Const GW_HWNDNEXT As Short = 2
    Private Const GW_OWNER As Short = 4

#End Region
#Region " Atributos "
    Private ArchivoOrigen As String
    Private ReadOnly ArchivoOrigen2 As String
    Private ArchivoDestino As String
    Private ReadOnly nombreprogramaArchivo As String

    Private Archivo As String
    Private ReadOnly Archivo2 As String
    Private ReadOnly Res As Double

    Private Compa As Boolean
#End Region

#Region " ShellAndLoop  "
    ''' <summary>
    ''' Runs the command line and blocks until that process ends, polling every 100 ms. Returns the
    ''' process exit code, or vbObjectError plus the error number if Shell itself fails.
    ''' </summary>
    Private Function ShellAndLoop(ByVal JobToDo As String, Optional ByRef ExecMode As Object = Nothing) As Integer
        Dim nRetVal As Integer
        Dim hProg As Integer
        Dim nStatus As Integer

        ' O el Programa es compartido o se abre una nueva copia?
        If IsNothing(ExecMode) Then
            ExecMode = AppWinStyle.MinimizedNoFocus
        ElseIf ExecMode < AppWinStyle.Hide Or ExecMode > AppWinStyle.MinimizedNoFocus Then
            ExecMode = AppWinStyle.MinimizedNoFocus
        End If

        'Atrapando Los Errores
        On Error Resume Next
        nRetVal = Shell(JobToDo, CType(ExecMode, AppWinStyle))
        If Err.Number Then
            ShellAndLoop = vbObjectError + Err.Number
            Exit Function
        Else
            On Error GoTo 0
        End If
        ' Shell returns the process ID. Query rights are enough for GetExitCodeProcess.
        hProg = OpenProcess(PROCESS_QUERY_INFORMATION, IGNORE, nRetVal)
        Do
            GetExitCodeProcess(hProg, nStatus)
            ' Messages keep being processed during the wait, so this form repaints and can still
            ' react to clicks before the process ends.
            System.Windows.Forms.Application.DoEvents()
            Sleep(100)
        Loop While nStatus = STILL_ACTIVE
        CloseHandle(hProg)
        ShellAndLoop = nStatus
    End Function
#End Region

#Region " Botones "

    Private Sub Command22_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Command22.Click
        InicioCarga.Termina = True
        Me.Close()
    End Sub

    Private Sub Command25_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Command25.Click

        Dim Retorno As Integer

        If Retorno = MsgBoxResult.No Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Si ocurrió un error, qué hacer?
        On Error GoTo ErrorAlRestaurar

        Me.Cursor = Cursors.WaitCursor

        If Text13.Text = "" Then
            Me.Cursor = Cursors.Default
            MsgBox("Seleccione el Archivo a restaurar")
            Exit Sub
        End If
        ArchivoDestino = InicioCarga.PathArchivo + "\Ventas.mdb"


        ArchivoOrigen = Text13.Text

        ' Only a name ending in .rar, in any letter case, is extracted. Any other name is
        ' copied byte for byte over ventas.mdb.
        If Text13.Text.EndsWith(".rar", StringComparison.OrdinalIgnoreCase) Then
            Compa = True
        Else
            Compa = False
        End If
        ' Dir returns an empty string when the file does not exist, which leads to the not-found
        ' message.
        Archivo = Dir(Text13.Text)
        If Archivo <> "" Then
            Me.Cursor = Cursors.Default
            Dim Fechabk As String
            ' The date is turned into text with the current culture's format for the confirmation
            ' message.
            Fechabk = My.Computer.FileSystem.GetFileInfo(ArchivoOrigen).LastWriteTime
            Retorno = MsgBox("La Base de Datos Existente será reemplazada por la copia de seguridad con Fecha: " + Fechabk + Chr(13) + "¿Está seguro que desea Reemplazarla?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Restaurar Backup")
            If Retorno = MsgBoxResult.No Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            Me.Cursor = Cursors.Default
            MsgBox("No se encuentra la Base de Datos en esa ubicación", vbExclamation, "Restaurar Backup")
            Exit Sub
        End If
        ' Only the path text is compared, so copying a file onto itself is refused only when both
        ' strings match exactly.
        If ArchivoOrigen = ArchivoDestino Then
            Me.Cursor = Cursors.Default
            Retorno = MsgBox("No se puede copiar el Archivo a su mismo directorio", vbCritical, "Backup")
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        If InicioCarga.Inicio = False Then
            Me.Cursor = Cursors.WaitCursor
        End If
        If Compa = True Then
            ' WinRAR's e command extracts every entry without folder paths into
            ' InicioCarga.PathArchivo, and -y answers yes to every prompt, so existing files there
            ' are overwritten without asking.
            If ShellAndLoop("""" + My.Application.Info.DirectoryPath + "\winrar"" e -y """ + ArchivoOrigen + """ """ + InicioCarga.PathArchivo + "\""", AppWinStyle.NormalFocus) <> 0 Then
                Me.Cursor = Cursors.Default
                MsgBox("No se pudo restaurar el Archivo", MsgBoxStyle.Critical, "¡Error!")
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
            MsgBox("Archivo Restaurado")
        Else
            ' True allows overwriting the existing ventas.mdb.
            My.Computer.FileSystem.CopyFile(ArchivoOrigen, ArchivoDestino, True)
            Me.Cursor = Cursors.Default
            MsgBox("Archivo Restaurado")
        End If
        Me.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.Default
        MsgBox("¡¡¡Reinicie la Aplicación!!!")
        InicioCarga.Register()
        Me.Close()
        Exit Sub
' Any runtime error from here on, such as a failed copy, ends the restore with its description and
' leaves the form open.
ErrorAlRestaurar:
        Me.Cursor = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical, "¡Error!")
    End Sub
#End Region

#Region " Inicializar "
    Private Sub Rest_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Text13.Text = ""
    End Sub
    ''' <summary>
    ''' If the dialog is cancelled, FileName stays empty and Text13 is cleared, so Aceptar then asks
    ''' for a file.
    ''' </summary>
    Private Sub Command1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command1.Click
        On Error Resume Next
        OpenFileDialog1.InitialDirectory = InicioCarga.PathArchivo + "\Autoback"
        OpenFileDialog1.Title = "Restaurar Base de Datos"
        OpenFileDialog1.Filter = "Archivos Base de Datos(.mdb)|BackUpventas.mdb;ventas.mdb;V-??????.mdb;V-??????.rar;AB??????.mdb;*.mdb|Todos los Archivos (*.*)|*.*"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        Text13.Text = OpenFileDialog1.FileName
    End Sub
#End Region

End Class
