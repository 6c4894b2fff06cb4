Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms for the tests on one UI thread, as the program does, answers the modal
''' dialogs (MsgBox, InputBox, the program's own dialogs) with the answers a test queues, and gives
''' each test a fresh pair of databases registered as the program's data folder.
''' </summary>
Friend Module Pantalla

    Private HiloUi As Thread
    Private Ancla As Form
    Private ReadOnly Listo As New ManualResetEvent(False)
    Private ReadOnly Respuestas As New List(Of Func(Of Form, Boolean))
    Private ReadOnly Pendientes As New Queue(Of Action)
    ''' <summary>Texts of the message boxes the program showed, in order.</summary>
    Public ReadOnly Mensajes As New List(Of String)

    Public ReadOnly Property CarpetaPrograma As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    ''' <summary>Fresh databases in a new folder, registered as the program's DIR; returns the folder.</summary>
    Public Function BasesNuevas() As String
        Dim Carpeta As String = Path.Combine(Path.GetTempPath(), "pventasnet-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(Carpeta)
        For Each Archivo In {"Ventas.mdb", "ArticulosYDatos.mdb"}
            File.Copy(Path.Combine(CarpetaPrograma, "BasesNuevas", Archivo), Path.Combine(Carpeta, Archivo))
        Next
        SaveSetting("PVentasNet", "PV", "DIR", Carpeta)
        SaveSetting("PVentasNet", "PV", "CAJA", "1")
        Return Carpeta
    End Function

    ''' <summary>
    ''' Closes what the last test left open, gives fresh databases registered as the data folder (till 1)
    ''' and starts the program on them up to its main window, as its user does; returns the folder.
    ''' The settings start from their defaults, unless reinicio (a restart keeps what was saved).
    ''' </summary>
    Public Function Arrancar(Optional reinicio As Boolean = False) As String
        Cerrar()
        Mensajes.Clear()
        If Not reinicio Then
            EnUi(Sub() Global.PVentasNet.My.MySettings.Default.Reset())
            Try
                DeleteSetting("PVentasNet")
            Catch ex As ArgumentException
            End Try
        End If
        ' A printout of an earlier test still in the queue would land among this one's.
        Dim Limite = DateTime.Now.AddSeconds(60)
        Do While Imprimiendo() AndAlso DateTime.Now < Limite
            Thread.Sleep(300)
        Loop
        ' A new process starts with no credit note under way; the purchase documents read this flag too.
        Global.PVentasNet.InicioCarga.NotaCredito = False
        Dim Carpeta = BasesNuevas()
        EnUi(Sub() Global.PVentasNet.My.MyProject.Forms.Principal.Show())
        ' Xvfb has no window manager to maximize the main window, as the program asks.
        EnUi(Sub() Global.PVentasNet.My.MyProject.Forms.Principal.Bounds = Screen.PrimaryScreen.WorkingArea)
        Return Carpeta
    End Function

    Private Function Imprimiendo() As Boolean
        Try
            Dim Lp As New Process With {.StartInfo = New ProcessStartInfo("lpstat", "-o") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
            Lp.Start()
            Dim Cola = Lp.StandardOutput.ReadToEnd()
            Lp.WaitForExit()
            Return Cola.Trim() <> ""
        Catch ex As ComponentModel.Win32Exception
            Return False
        End Try
    End Function

    ''' <summary>The PDFs the PDF printer wrote since Desde (cups-pdf writes into PDF in the user's home).</summary>
    Public Function Pdfs(ByVal Desde As DateTime) As IEnumerable(Of FileInfo)
        Dim Usuario = File.ReadAllLines("/etc/passwd").First(Function(l) l.StartsWith(Environment.UserName & ":")).Split(":"c)(5)
        Return New DirectoryInfo(Path.Combine(Usuario, "PDF")).GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= Desde)
    End Function

    ''' <summary>The text of the PDFs printed since Desde that hold Esperado, once there is one.</summary>
    Public Function TextoImpreso(ByVal Desde As DateTime, ByVal Esperado As String) As String
        Dim Texto As String = ""
        Dim Limite = DateTime.Now.AddSeconds(60)
        Do Until Texto.Contains(Esperado) OrElse DateTime.Now > Limite
            Thread.Sleep(300)
            Texto = String.Join(vbLf, Pdfs(Desde).Select(Function(f) TextoDePdf(f.FullName)).Where(Function(t) t.Contains(Esperado)))
        Loop
        Return Texto
    End Function

    ''' <summary>The newest sheet exported (Exportar a Excel) since Desde that holds Esperado.</summary>
    Public Function TextoExportado(ByVal Desde As DateTime, ByVal Esperado As String) As String
        Return New DirectoryInfo(Path.GetTempPath()).GetFiles("PVentasNet-*.xls").Where(Function(a) a.LastWriteTime >= Desde).Select(Function(a) File.ReadAllText(a.FullName)).Last(Function(t) t.Contains(Esperado))
    End Function

    ''' <summary>The text of a PDF, through Ghostscript (which cups-pdf itself needs).</summary>
    Public Function TextoDePdf(Archivo As String) As String
        Dim Gs As New Process With {.StartInfo = New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=txtwrite -sOutputFile=- """ & Archivo & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}}
        Gs.Start()
        Dim Texto = Gs.StandardOutput.ReadToEnd()
        Gs.WaitForExit()
        Return Texto
    End Function

    ''' <summary>The program's main window.</summary>
    Public ReadOnly Property Principal As Global.PVentasNet.Principal
        Get
            Return EnUi(Function() Global.PVentasNet.My.MyProject.Forms.Principal)
        End Get
    End Property

    ''' <summary>Runs accion on the UI thread, from its own timer as the program's events run, and waits for it.</summary>
    Public Sub EnUi(accion As Action)
        Iniciar()
        Dim Hecho As New ManualResetEvent(False)
        Dim Falla As Exception = Nothing
        SyncLock Pendientes
            Pendientes.Enqueue(Sub()
                                   Try
                                       accion()
                                   Catch ex As Exception
                                       Falla = ex
                                   Finally
                                       Hecho.Set()
                                   End Try
                               End Sub)
        End SyncLock
        If Not Hecho.WaitOne(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("La pantalla no respondió. Mensajes: " & String.Join(" | ", Mensajes))
        If Falla IsNot Nothing Then Throw New Exception("En la pantalla: " & Falla.ToString(), Falla)
    End Sub

    Public Function EnUi(Of T)(funcion As Func(Of T)) As T
        Dim Resultado As T
        EnUi(Sub() Resultado = funcion())
        Return Resultado
    End Function

    ''' <summary>Queues an answer: the first queued answer that accepts an open modal form acts on it and is used up.</summary>
    Public Sub Contestar(respuesta As Func(Of Form, Boolean))
        SyncLock Respuestas
            Respuestas.Add(respuesta)
        End SyncLock
    End Sub

    ''' <summary>Answers the next form of type T (the program's own dialog) with accion.</summary>
    Public Sub Contestar(Of T As Form)(accion As Action(Of T))
        Contestar(Function(f)
                      If TypeOf f IsNot T Then Return False
                      accion(DirectCast(f, T))
                      Return True
                  End Function)
    End Sub

    ''' <summary>Answers the next InputBox with texto.</summary>
    Public Sub ContestarInputBox(texto As String)
        Contestar(Function(f)
                      Dim Caja = Controles(f).OfType(Of TextBox)().FirstOrDefault()
                      If Caja Is Nothing OrElse EsMensaje(f) OrElse f.GetType().Assembly IsNot GetType(Form).Assembly Then Return False
                      Caja.Text = texto
                      Controles(f).OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text = "OK").PerformClick()
                      Return True
                  End Function)
    End Sub

    ''' <summary>Answers the next message box with resultado (Yes, No, OK, Cancel ...).</summary>
    Public Sub ContestarMensaje(resultado As DialogResult)
        Contestar(Function(f)
                      If Not EsMensaje(f) Then Return False
                      Mensajes.Add(TextoMensaje(f))
                      f.DialogResult = resultado
                      Return True
                  End Function)
    End Sub

    ''' <summary>Answers the next dialog of Windows Forms itself (the print dialog) with OK.</summary>
    Public Sub ContestarImpresion()
        Contestar(Function(f)
                      If f.GetType().Name <> "DialogForm" Then Return False
                      f.DialogResult = DialogResult.OK
                      Return True
                  End Function)
    End Sub

    ''' <summary>Waits until condicion holds on the UI thread.</summary>
    Public Sub Esperar(condicion As Func(Of Boolean), Optional segundos As Integer = 30)
        Dim Limite = DateTime.Now.AddSeconds(segundos)
        Do Until EnUi(condicion)
            If DateTime.Now > Limite Then Throw New TimeoutException("No se cumplió la condición esperada. Mensajes: " & String.Join(" | ", Mensajes) &
                ". Abiertas: " & EnUi(Function() String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.GetType().Name & If(f.Visible, "", " (oculta)")))))
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>Closes every form the program left open and clears the queued answers.</summary>
    Public Sub Cerrar()
        SyncLock Respuestas
            Respuestas.Clear()
        End SyncLock
        If Ancla Is Nothing Then Return
        EnUi(Sub()
                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                     If f IsNot Ancla Then f.Dispose()
                 Next
             End Sub)
    End Sub

    Public Function Controles(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(h) {h}.Concat(Controles(h)))
    End Function

    Private Function EsMensaje(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Private Function TextoMensaje(f As Form) As String
        Dim Campo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(Campo Is Nothing, f.Text, CStr(Campo.GetValue(f)))
    End Function

    Private Sub Iniciar()
        If HiloUi IsNot Nothing Then Return
        HiloUi = New Thread(Sub()
                                Ancla = New Form With {.ShowInTaskbar = False, .Opacity = 0}
                                ' Two timers: Mono does not tick a timer again while its handler runs, and an
                                ' action may wait in a modal dialog that the other timer answers.
                                Dim Reloj As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler Reloj.Tick, Sub() Contestado()
                                Reloj.Start()
                                Dim Reloj2 As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler Reloj2.Tick, AddressOf Atender
                                Reloj2.Start()
                                AddHandler Ancla.Load, Sub() Listo.Set()
                                Application.Run(Ancla)
                            End Sub)
        HiloUi.SetApartmentState(ApartmentState.STA)
        HiloUi.IsBackground = True
        HiloUi.Start()
        Listo.WaitOne()
    End Sub

    ' Runs the test's next action.
    Private Sub Atender(sender As Object, e As EventArgs)
        Dim Accion As Action = Nothing
        SyncLock Pendientes
            If Pendientes.Count > 0 Then Accion = Pendientes.Dequeue()
        End SyncLock
        If Accion IsNot Nothing Then Accion()
    End Sub

    ' The first queued answer that takes an open form (newest first) is used up; an unanswered
    ' message box is accepted, and its text kept.
    Private Function Contestado() As Boolean
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            If f Is Ancla OrElse Not f.Visible Then Continue For
            Dim Usada As Func(Of Form, Boolean) = Nothing
            SyncLock Respuestas
                Usada = Respuestas.FirstOrDefault(Function(r) r(f))
                If Usada IsNot Nothing Then Respuestas.Remove(Usada) : Return True
            End SyncLock
            If EsMensaje(f) Then
                Mensajes.Add(TextoMensaje(f))
                f.DialogResult = DialogResult.OK
                Return True
            End If
        Next
        Return False
    End Function
End Module
