' Stand-in for the Windows Scripting Runtime's Scripting.FileSystemObject and Scripting.TextStream (COM,
' scrrun.dll), over System.IO, with only the members the program calls. CreateObject("Scripting.FileSystemObject")
' finds this class by its full name.
Imports System.IO

Namespace Scripting

    Public Class FileSystemObject

        Public Sub CopyFile(source As String, destination As String, Optional overWriteFiles As Boolean = True)
            File.Copy(source, destination, overWriteFiles)
        End Sub

        Public Function CreateTextFile(fileName As String) As TextStream
            Return New TextStream(New StreamWriter(fileName, False) With {.AutoFlush = True})
        End Function
    End Class

    Public Class TextStream

        Private ReadOnly Escritor As StreamWriter

        Friend Sub New(escritor As StreamWriter)
            Me.Escritor = escritor
        End Sub

        Public Sub Write(text As String)
            Escritor.Write(text)
        End Sub

        Public Sub WriteLine(Optional text As String = "")
            Escritor.Write(text & vbCrLf)
        End Sub

        Public Sub Close()
            Escritor.Close()
        End Sub
    End Class

End Namespace
