' Recalculates the third invoice price whenever the third profit percentage changes. It uses the
' tax mode chosen by the SinIVA, IVASimple and IVACompuesto controls. A price is written only in
' edit mode and only when every field the chosen formula needs is non-empty. Changing any of the
' three modes calls EtiquetasUtilidades.
Partial Class ABMArticulos
    Inherits System.Windows.Forms.Form

    Private Sub PorcentajeUtilidad3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PorcentajeUtilidad3.TextChanged

        Try
            Res = vali.ValidaDb(PorcentajeUtilidad3)
            If SinIVA.Checked Then


                If ModoEdicion And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" Then

                    ' Cost times one plus profit, as currency with D decimals: cost 100 and profit
                    ' 30 give 1.30 × 100 = 130.
                    PrecioFactura3.Text = CStr(Format(((CDec(PorcentajeUtilidad3.Text) / 100) + 1) * CDec(Costo.Text), "C" & D))
                End If

            ElseIf IVASimple.Checked Then
                If ModoEdicion And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then

                    ' The profit and IVA rates are added: profit 30 and IVA 21 give (0.30 + 0.21 +
                    ' 1) × 100 = 151.
                    PrecioFactura3.Text = CStr(Format(((CDec(PorcentajeUtilidad3.Text) / 100) + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text), "C" & D))
                End If
            ElseIf IVACompuesto.Checked Then
                If ModoEdicion And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then

                    ' The profit and IVA rates are multiplied: 1.30 × 1.21 × 100 = 157.3.
                    PrecioFactura3.Text = CStr(Format(((CDec(PorcentajeUtilidad3.Text) / 100) + 1) * ((CDec(PorcentajeIVA.Text) / 100) + 1) * CDec(Costo.Text), "C" & D))
                End If
            End If

        Catch ex As Exception
            ' Non-numeric text makes CDec throw, so the message is shown and PrecioFactura3 keeps
            ' its previous value.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub PorcentajeUtilidad3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PorcentajeUtilidad3.KeyDown
        Teclas(14, e.KeyCode)
    End Sub


    Private Sub SinIVA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SinIVA.CheckedChanged
        EtiquetasUtilidades()
    End Sub

    Private Sub IVASimple_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IVASimple.CheckedChanged
        EtiquetasUtilidades()
    End Sub


    Private Sub IVACompuesto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IVACompuesto.CheckedChanged

        EtiquetasUtilidades()
    End Sub

End Class
