' Shows Image1 in a form that grows while the left mouse button is held on the image, shrinks
' while the right one is held, and closes on Escape. Load sizes the form to the image and fixes
' the step size. MouseDown then loops, changing Ancho and Alto each pass, until MouseUp sets the
' shared Arriba flag.
Option Strict On
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Friend Class Zoom
    Inherits System.Windows.Forms.Form
    Dim Ancho, Alto As Single
    Dim Arriba As Boolean
    Dim DifAncho, DifAlto As Single
    Private Sub Zoom_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
    End Sub
    Private Sub Zoom_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Alto = Image1.Height
        Ancho = Image1.Width
        ' The steps are 1% of the form's designer size, taken before the form is resized to the
        ' image; for example, a form 500 wide gives 5 pixels per pass.
        DifAncho = CSng(Me.Width * 0.01)
        DifAlto = CSng(Me.Height * 0.01)
        Me.Height = CInt(Alto)
        Me.Width = CInt(Ancho)

    End Sub
    Private Sub Image1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseDown
        ' MouseButtons.Left is &H100000 and Right is &H200000, so integer division gives 1 or 2;
        ' Middle gives 4 and leaves the size unchanged.
        Dim Button As Short = CShort(eventArgs.Button \ &H100000)
        Arriba = False

        ' Only MouseUp sets Arriba to True; the DoEvents calls let that event run while this loop
        ' spins. Closing the form (Escape) while the button is held ends the loop too.
        Do While Arriba = False AndAlso Not Me.IsDisposed AndAlso Me.Visible
            If Button = 1 Then
                Ancho = Ancho + DifAncho
                Alto = Alto + DifAlto
            End If
            If Button = 2 Then
                Ancho = Ancho - DifAncho
                Alto = Alto - DifAlto
            End If
            System.Windows.Forms.Application.DoEvents()
            ' Errors from setting the size below are ignored so the loop keeps running.
            On Error Resume Next
            Me.Height = CInt(Alto)
            Me.Width = CInt(Ancho)
            System.Windows.Forms.Application.DoEvents()
        Loop
    End Sub
    Private Sub Image1_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseUp
        Arriba = True
    End Sub
    Private Sub Zoom_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = CShort(eventArgs.KeyCode)
        On Error Resume Next
        If KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Picture1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Image1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Image1.Click

    End Sub

    Private Sub Zoom_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

    End Sub
End Class
