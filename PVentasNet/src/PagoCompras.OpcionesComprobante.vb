' Handles the purchase payment form's receipt options and recalculates the total when Enter is
' pressed. The TextBox11 handler rebuilds RegPrecioTotal2 from RegPrecioTotalCompras and the
' amounts in TextBox9, TextBox10 and TextBox11, then shows the result in JrBtnNet11 and TextBox1.
' The option controls for copies, document type, font size, half-sheet and note record or save
' their value. They then return focus to the first visible box among TextBox3, TextBox2 and
' TextBox1, so typing can continue without the mouse. Printing of each page is passed to
' ImprimeABCX.
Partial Public Class PagoCompras
    Inherits System.Windows.Forms.Form

    Private Sub TextBox11_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox11.KeyPress
        Try
            ' Key code 13 is Enter. Marking it handled stops the text box from processing the key
            ' any further.
            If Asc(e.KeyChar) = 13 Then
                e.Handled = True
                If Not TextBox11.Text = "" Then
                    Borrar()
                    DevEnv = CDbl(TextBox11.Text)
                    ' Example: with RegPrecioTotalCompras 100, TextBox9 10, TextBox10 5 and
                    ' TextBox11 15, the total becomes 100 + 10 - 5 - 15 = 90.
                    RegPrecioTotal2 = RegPrecioTotalCompras
                    ' Empty boxes are skipped. Non-numeric text makes the conversion throw, and
                    ' the Catch shows the message without updating either display.
                    If Not TextBox9.Text = "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 + CType(TextBox9.Text, Decimal)
                    End If
                    If Not TextBox10.Text = "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 - CType(TextBox10.Text, Decimal)
                    End If
                    If Not TextBox11.Text = "" Then
                        RegPrecioTotal2 = RegPrecioTotal2 - CType(TextBox11.Text, Decimal)
                    End If
                    'Total&Iva
                    JrBtnNet11.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)
                    ' The format string "C" followed by D gives currency with D decimal places.
                    TextBox1.Text = Format(RegPrecioTotal2, "C" & D)

                End If
                ' Focus moves to TextBox1 on every Enter, even when TextBox11 is empty and no
                ' total was computed.
                TextBox1.Focus()
                TextBox1.SelectAll()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TextBox11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox11.TextChanged
        ' The validation result is only stored in Res. The total is recomputed solely on Enter.
        Res = vali.ValidaDbPesos(TextBox11)
    End Sub

    Private Sub CmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        CambiarCursor()
        ' ShowDialog refuses a form that is already visible or is an MDI child, so the form is
        ' hidden and detached first. It is disposed once the dialog closes.
        ABMProveedores.Visible = False
        QuitarMdiParent(ABMProveedores)
        ABMProveedores.ShowDialog()
        ABMProveedores.Dispose()
        MOk()

    End Sub

    Private Sub Comprobante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comprobante.CheckedChanged
        ' Checking the boxes in the order 3, 2, 1 puts focus on the first visible entry box. The
        ' handlers below repeat the same fallback.
        If TextBox3.Visible = True Then
            TextBox3.Focus()
            TextBox3.SelectAll()
        ElseIf TextBox2.Visible = True Then
            TextBox2.Focus()
            TextBox2.SelectAll()
        ElseIf TextBox1.Visible = True Then
            TextBox1.Focus()
            TextBox1.SelectAll()
        End If
    End Sub

    Private Sub NroCopias_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NroCopias.ValueChanged
        If TextBox3.Visible = True Then
            TextBox3.Focus()
            TextBox3.SelectAll()
        ElseIf TextBox2.Visible = True Then
            TextBox2.Focus()
            TextBox2.SelectAll()
        ElseIf TextBox1.Visible = True Then
            TextBox1.Focus()
            TextBox1.SelectAll()
        End If
    End Sub

    Private Sub ComboDoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboDoc.SelectedIndexChanged
        ' Stores the zero-based selected index, which is -1 when nothing is selected.
        TipoDocImpreso = ComboDoc.SelectedIndex

        If TextBox3.Visible = True Then
            TextBox3.Focus()
            TextBox3.SelectAll()
        ElseIf TextBox2.Visible = True Then
            TextBox2.Focus()
            TextBox2.SelectAll()
        ElseIf TextBox1.Visible = True Then
            TextBox1.Focus()
            TextBox1.SelectAll()
        End If
    End Sub

    Private Sub TamañoFuente_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TamañoFuente.ValueChanged
        ' Saving immediately keeps the chosen size across restarts. The font family is always
        ' Arial.
        My.Settings.TamañoFuente = New Font("arial", CType(TamañoFuente.Value, Single), FontStyle.Regular)
        My.Settings.Save()

        If TextBox3.Visible = True Then
            TextBox3.Focus()
            TextBox3.SelectAll()
        ElseIf TextBox2.Visible = True Then
            TextBox2.Focus()
            TextBox2.SelectAll()
        ElseIf TextBox1.Visible = True Then
            TextBox1.Focus()
            TextBox1.SelectAll()
        End If
    End Sub

    Private Sub MediaHoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaHoja.CheckedChanged
        My.Settings.MediaHoja = MediaHoja.Checked
        My.Settings.Save()

        If TextBox3.Visible = True Then
            TextBox3.Focus()
            TextBox3.SelectAll()
        ElseIf TextBox2.Visible = True Then
            TextBox2.Focus()
            TextBox2.SelectAll()
        ElseIf TextBox1.Visible = True Then
            TextBox1.Focus()
            TextBox1.SelectAll()
        End If
    End Sub

    Private Sub JrBtnNet16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet16.Click
        ' When the toggle is on, the note box is enabled and focused. When it is off, the note box
        ' is disabled and focus returns to the entry boxes.
        If JrBtnNet16.Value = True Then
            Nota.Enabled = True
            Nota.Focus()
        Else
            Nota.Enabled = False

            If TextBox3.Visible = True Then
                TextBox3.Focus()
                TextBox3.SelectAll()
            ElseIf TextBox2.Visible = True Then
                TextBox2.Focus()
                TextBox2.SelectAll()
            ElseIf TextBox1.Visible = True Then
                TextBox1.Focus()
                TextBox1.SelectAll()
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Nota.Text = ""
    End Sub

    Private Sub ImprimirFacturaABCX_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirFacturaABCX.PrintPage
        ' The print document raises this once per page. ImprimeABCX receives the event args that
        ' carry the Graphics object and the page bounds.
        ImprimeABCX(e)
    End Sub

End Class
