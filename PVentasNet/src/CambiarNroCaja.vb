''' <summary>
''' Lets the user change the cash-register number NroCaja. Command25 keeps prompting until a number
''' of 1 or more is entered, and an empty answer restores the previous value and leaves without
''' saving. The new number is saved under the "CAJA" setting, the current sale and purchase numbers
''' are reloaded for it, and the user is told to restart.
''' </summary>
Public Class CambiarNroCaja

    Private Sub CambiarNroCaja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label3.Text = "Caja N° " & NroCaja
    End Sub

    Private Sub Command25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command25.Click
        Dim Anterior As Integer = NroCaja
        Do
            CambiarCursor()
            Dim Respuesta As String = InputBox("Ingrese el Número de Caja:", "Registrar Número de Caja", NroCaja.ToString)
            If Respuesta = "" Then NroCaja = Anterior : MOk() : Exit Sub
            Dim Numero As Integer
            ' Non-numeric input becomes 0, which fails the check below and repeats the prompt.
            If Not Integer.TryParse(Respuesta, Numero) Then Numero = 0
            NroCaja = Numero
            If NroCaja <= 0 Then
                MsgBox("El numero de Caja no puede ser menor que 1")
            End If
        Loop Until NroCaja >= 1
        DeleteSetting(NOMBREPrograma, Sigla, "CAJA")

        If NroCaja >= 1 Then SaveSetting(NOMBREPrograma, Sigla, "CAJA", NroCaja)
        NroVenta = NroVentaActual(NroCaja)
        NroCompra = NroCompraActual(NroCaja)

        MOk()
        MsgBox("Reinicie la aplicación", MsgBoxStyle.Critical)
        Me.Close()
    End Sub

    Private Sub Command22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command22.Click
        Me.Close()
    End Sub
End Class
