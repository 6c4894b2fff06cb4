''' <summary>
''' Form class whose Load handler runs no code; it holds a string, an integer and a 1001-slot string
''' array (indices 0 to 1000).
''' </summary>
Public Class Form8
    Dim az As String, sib As Integer, msn(1000) As String

    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
