' Sends plain text straight to the ticket printer by opening the port named in settings as a file
' through Scripting.FileSystemObject. Imprimir1 writes one test line, while Imprimir writes an
' escape sequence, sample lines and a form feed, showing any error in a message box.
Imports System.Drawing.Printing
Imports PVentasNet.Ticket
Imports Scripting

Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form


    Private Sub Imprimir1()

        Dim Impresora As String = My.Settings.ImpresoraTickets
        Dim fs As Object = New Scripting.FileSystemObject
        Dim objTf As Scripting.TextStream

        ' A settings value that is not a writable port or path makes CreateTextFile throw here,
        ' and Imprimir1 passes that to its caller.
        objTf = fs.CreateTextFile(Impresora)
        Try
            objTf.WriteLine("Hola")
        Finally
            objTf.Close()
        End Try

    End Sub
    Public Sub Imprimir()

        Try

            Dim Impresora As String = My.Settings.ImpresoraTickets
            Dim fs As Object = New Scripting.FileSystemObject
            Dim objTf As Object


            'ruta fisica de la impresora especificar *unicamente* el puerto 
            objTf = fs.CreateTextFile(Impresora)


            'aqui pones lo que imprimiras


            objTf.Write(Chr(27) & "!" & Chr(11))

            objTf.Writeline("Este es un ejemplo de impresion directa en elpuerto lpt1")

            objTf.Writeline("este ejemplo es para impresoras fiscales")
            objTf.Writeline("que tienen navaja de corte y")
            ' Chr(12) is the ASCII form feed, sent last so the ticket is ejected before the stream
            ' closes.
            objTf.Write(Chr(12))
            objTf.Close()
            fs = Nothing
            objTf = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
