' Stand-in for the members of My.Computer.Network and My.Computer.FileSystem (the Visual Basic
' runtime) that Mono's runtime gets wrong: Network.DownloadFile/UploadFile with showUI:=True (a
' NullReferenceException in Mono's progress dialog) and FileSystem.CopyFile with a UIOption (Mono
' treats it as a folder copy). They do the same transfer without the progress dialog. Windows
' folds the case of file names and this disk does not: the copies take a file that is here
' under another case (ventas.mdb for Ventas.mdb) as Windows does. Every other
' member the program calls is handed to the runtime's own objects. My.MyComputer is the
' program's own generated class, so PVentasNet.vbproj compiles this file into the program; the
' #If keeps it out of the stubs library, which globs this folder too.
#If _MyType = "WindowsForms" Then
Imports Microsoft.VisualBasic.FileIO

Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Network As New Red
        Public Shadows ReadOnly Property FileSystem As New SistemaDeArchivos

        Friend Class Red
            Inherits Microsoft.VisualBasic.Devices.Network

            Public Overloads Sub DownloadFile(address As Uri, destinationFileName As String, userName As String, password As String, showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean)
                MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite)
            End Sub

            Public Overloads Sub UploadFile(sourceFileName As String, address As String, userName As String, password As String, showUI As Boolean, connectionTimeout As Integer, onUserCancel As UICancelOption)
                MyBase.UploadFile(sourceFileName, address, userName, password, False, connectionTimeout, onUserCancel)
            End Sub
        End Class

        Friend Class SistemaDeArchivos
            Private ReadOnly Real As Microsoft.VisualBasic.MyServices.FileSystemProxy = New Microsoft.VisualBasic.Devices.ServerComputer().FileSystem

            ' Windows does this copy through the shell, which with OnlyErrorDialogs answers "Yes to
            ' all": an existing file is replaced (the callers replace the database this way).
            Public Sub CopyFile(sourceFileName As String, destinationFileName As String, showUI As UIOption)
                IO.File.Copy(Existente(sourceFileName), Existente(destinationFileName), True)
            End Sub

            Public Sub CopyFile(sourceFileName As String, destinationFileName As String)
                Real.CopyFile(Existente(sourceFileName), Existente(destinationFileName))
            End Sub

            Public Sub CopyFile(sourceFileName As String, destinationFileName As String, overwrite As Boolean)
                Real.CopyFile(Existente(sourceFileName), Existente(destinationFileName), overwrite)
            End Sub

            Public Sub CreateDirectory(directory As String)
                Real.CreateDirectory(directory)
            End Sub

            Public Sub DeleteFile(file As String)
                Real.DeleteFile(file)
            End Sub

            Public Function DirectoryExists(directory As String) As Boolean
                Return Real.DirectoryExists(directory)
            End Function

            Public Function FileExists(file As String) As Boolean
                Return Real.FileExists(file)
            End Function

            Public Function GetFileInfo(file As String) As IO.FileInfo
                Return Real.GetFileInfo(file)
            End Function

            Public ReadOnly Property SpecialDirectories As Microsoft.VisualBasic.MyServices.SpecialDirectoriesProxy
                Get
                    Return Real.SpecialDirectories
                End Get
            End Property
        End Class

        ''' <summary>The file here whose name differs only in case, where none has the name as written.</summary>
        Private Shared Function Existente(nombre As String) As String
            Dim real = Global.System.Data.OleDb.JetSql.RutaReal(nombre)
            Return If(Not IO.File.Exists(nombre) AndAlso IO.File.Exists(real), real, nombre)
        End Function

    End Class

End Namespace
#End If
