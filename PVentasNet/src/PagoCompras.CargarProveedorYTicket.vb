' Drives the payment step of a purchase and prints its ticket. Up to three payment slots are
' entered in turn, each subtracting from the running balance in Saldos. When the balance reaches
' zero or below, the change is shown and the supplier code box is unlocked. A supplier code, typed
' or picked through ItemSel, is looked up in the supplier table to show its fields and stored
' balance. Surcharge and discount boxes clear the payments through Borrar and recompute the total
' from InicioCarga.RegPrecioTotalCompras. The PrintPage handler keeps its row position and copy
' count in form-level fields between pages.
Imports System.Data.OleDb

Partial Public Class PagoCompras
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sel is 9 only while ItemSel is open and goes back to 0 afterwards. When the dialog leaves
    ''' Salida True, the chosen NroItem goes into the code box and an Enter key press is simulated,
    ''' so the lookup runs exactly as if the code had been typed.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command2.Click

        If Command2.Enabled = False Then Exit Sub
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        Sel = 0

        If Salida = True Then
            TextBox4.Text = NroItem
            TextBox4_KeyPress(TextBox4, New System.Windows.Forms.KeyPressEventArgs(Chr(&HD)))
        End If


    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress

        ' Only Enter starts the lookup; other keys pass through untouched, so ordinary typing
        ' keeps working.
        Select Case Asc(e.KeyChar)

            Case 13

                CargarProveedor()

        End Select

    End Sub
    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ' Each edit runs the box through vali.ValidaEn and keeps the result in Res; the lookup
        ' itself waits for Enter.
        Res = vali.ValidaEn(TextBox4)
    End Sub
    ''' <summary>
    ''' Refills the supplier table from its adapter and searches it for the code in TextBox4.
    ''' Reiniciar and Borrar call it with an empty code to clear the supplier fields. The payment
    ''' handlers call it once the balance is covered, so TextBox8 reflects the final payments.
    ''' </summary>
    Public Sub CargarProveedor()

        Try

            Me.ProveedoresdbDatatable.Clear()
            Me.ProveedoresdbAdapter.Fill(Me.ProveedoresdbDatatable)


            ' An empty code clears the four supplier boxes. Focus ends on JRBtnNet9 because that
            ' is the last Focus call.
            If TextBox4.Text = "" Then
                TextBox5.Text = ""
                TextBox6.Text = ""
                TextBox7.Text = ""
                TextBox8.Text = ""

                TextBox4.SelectAll()
                TextBox4.Focus()

                JRBtnNet9.Focus()
                Exit Sub

            End If


            Dim myColumKey(1) As DataColumn
            Me.ProveedoresdbDatatable.Clear()
            Me.ProveedoresdbAdapter.Fill(Me.ProveedoresdbDatatable)

            ' Rows.Find needs a primary key, so Codigo is made the key after each refill. Find
            ' returns Nothing when the code is absent, which sends control to the Else branch.
            myColumKey(0) = Me.ProveedoresdbDatatable.Columns("Codigo")
            Me.ProveedoresdbDatatable.PrimaryKey = myColumKey

            With Me.ProveedoresdbDatatable.Rows
                Me.ProveedoresdbDataRow = .Find(TextBox4.Text)
            End With



            If IsNothing(Me.ProveedoresdbDataRow) = False Then


                TextBox5.Text = ""
                TextBox6.Text = ""
                TextBox7.Text = ""
                TextBox8.Text = ""

                With Me.ProveedoresdbDataRow
                    TextBox5.Text = .Item(1)
                    TextBox6.Text = .Item(8)

                    Dim VALOR As Decimal
                    ' A null stored balance counts as zero.
                    If IsDBNull(.Item(10)) = False Then
                        VALOR = Format(.Item(10), "C" & D)
                    Else
                        VALOR = 0
                    End If

                    TextBox7.Text = VALOR.ToString
                    ' Only slots of type 2 add their amount to the balance in TextBox8. Each match
                    ' overwrites TextBox8, so the last matching slot wins: with Tpago {1,2,2},
                    ' VALOR 200, TextBox2 100 and TextBox3 50, TextBox8 shows 250 in currency
                    ' format. With no type-2 slot, TextBox8 stays empty.
                    If Tpago(0) = 2 AndAlso TextBox1.Text <> "" Then
                        TextBox8.Text = Format(VALOR + CDec(TextBox1.Text), "C" & D)
                    End If
                    If Tpago(1) = 2 AndAlso TextBox2.Text <> "" Then
                        TextBox8.Text = Format(VALOR + CDec(TextBox2.Text), "C" & D)
                    End If
                    If Tpago(2) = 2 AndAlso TextBox3.Text <> "" Then
                        TextBox8.Text = Format(VALOR + CDec(TextBox3.Text), "C" & D)
                    End If


                End With


                JRBtnNet9.Focus()

            Else
                ' Unknown code: the fields are cleared and the code is selected so it can be
                ' retyped.
                TextBox5.Text = ""
                TextBox6.Text = ""
                TextBox7.Text = ""
                TextBox8.Text = ""

                TextBox4.SelectAll()
                TextBox4.Focus()
                Exit Sub
            End If


        Catch ex As Exception
            ' Any failure in the refill, lookup or conversions is only reported; the boxes keep
            ' whatever they held at that point.
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Each payment or adjustment box is checked by vali.ValidaDbPesos on every edit, with the
        ' outcome kept in Res.
        Res = vali.ValidaDbPesos(TextBox1)
    End Sub
    Private Sub TextBox2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        TextBox2.SelectAll()
    End Sub
    ''' <summary>
    ''' Second payment slot, which works from the balance left by the first slot in Saldos(0).
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress

        Select Case Asc(e.KeyChar)
            Case 13
                ' Marking Enter handled stops the text box from processing the key itself.
                e.Handled = True

                If Trim(TextBox2.Text) = "" Then

                    msgAviso("Ingrese el Pago y de Enter")
                    Exit Sub

                End If

                If Trim(TextBox2.Text) <> "" Then
                    ' With Saldos(0) 100, a payment of 130 leaves Saldos(1) at -30 and gives 30 in
                    ' change. A payment of 60 leaves 40, which opens the third slot.
                    Saldos(1) = Saldos(0) - CDec(TextBox2.Text)
                    Pagos(1) = CDec(TextBox2.Text)

                    If Saldos(1) <= 0 Then
                        Label4.Visible = True
                        Label3.Visible = True
                        Label3.Text = Format(0, "C" & D)
                        Vuelto = -Saldos(1)

                        JrBtnNet1.Texto = "Su Vuelto: " & Format(-Saldos(1), "C" & D)
                        ' The lookup is rerun so that TextBox8 includes this payment if its slot
                        ' is type 2.
                        CargarProveedor()

                        System.Media.SystemSounds.Beep.Play()

                        TextBox4.Focus()
                        ' The supplier code can only be edited once the purchase is fully paid.
                        TextBox4.ReadOnly = False

                    Else

                        Label4.Visible = True
                        Label3.Visible = True
                        Label3.Text = Format(Saldos(1), "C" & D)
                        Vuelto = 0
                        JrBtnNet1.Texto = "Su Vuelto: " & Format(0, "C" & D)

                        JrBtnNet4.Visible = True
                        TextBox3.Visible = True
                        ' The third slot is shown prefilled with the remaining balance, so
                        ' pressing Enter there settles it exactly.
                        TextBox3.Text = Format(Saldos(1), "C" & D)

                        JrBtnNet4.Focus()

                    End If

                End If


        End Select
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Res = vali.ValidaDbPesos(TextBox2)
    End Sub

    Private Sub TextBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        TextBox3.SelectAll()
    End Sub
    ''' <summary>
    ''' Third and last payment slot, taking over the balance left in Saldos(1).
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress

        Select Case Asc(e.KeyChar)
            Case 13
                e.Handled = True

                If Trim(TextBox3.Text) = "" Then

                    msgAviso("Ingrese el Pago y de Enter")
                    Exit Sub

                End If

                If Trim(TextBox3.Text) <> "" Then
                    ' The same arithmetic as the second slot, one index further on.
                    Saldos(2) = Saldos(1) - CDec(TextBox3.Text)
                    Pagos(2) = CDec(TextBox3.Text)
                    If Saldos(2) <= 0 Then
                        Label6.Visible = True

                        Label5.Visible = True
                        Label5.Text = Format(0, "C" & D)
                        Vuelto = -Saldos(2)
                        JrBtnNet1.Texto = "Su Vuelto: " & Format(-Saldos(2), "C" & D)

                        CargarProveedor()
                        System.Media.SystemSounds.Beep.Play()

                        TextBox4.Focus()
                        TextBox4.ReadOnly = False
                    Else
                        Label6.Visible = True

                        Label5.Visible = True
                        Label5.Text = Format(Saldos(2), "C" & D)
                        Vuelto = 0
                        JrBtnNet1.Texto = "Su Vuelto: " & Format(0, "C" & D)

                        ' No fourth slot exists, so a positive balance here only warns and keeps
                        ' focus until a large enough amount is entered.
                        msgAviso("El Saldo debe ser Cero")
                        TextBox3.Focus()



                    End If

                End If


        End Select
    End Sub
    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        Res = vali.ValidaDbPesos(TextBox3)
    End Sub

    Private Sub Pago_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TextBox1.Focus()

    End Sub
    ''' <summary>
    ''' Returns the form to its starting state for a new purchase. Every payment slot, label and
    ''' adjustment is cleared. Slot 0 is set to cash for the full purchase total.
    ''' </summary>
    Public Sub Reiniciar()
        Label2.Text = ""
        Label3.Text = ""
        Label5.Text = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        JrBtnNet2.Texto = ""
        JrBtnNet3.Texto = ""
        JrBtnNet4.Texto = ""
        For I As Byte = 0 To 2
            Tpago(I) = 0
            Pagos(I) = 0
            Saldos(I) = 0
        Next I
        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False
        Label6.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = False
        JrBtnNet3.Visible = False
        JrBtnNet4.Visible = False
        JrBtnNet1.Texto = "Su Vuelto: " & Format(0, "C" & D)
        TextBox4.Text = ""
        ' The simulated Enter with an empty code makes CargarProveedor clear the supplier fields.
        TextBox4_KeyPress(TextBox4, New System.Windows.Forms.KeyPressEventArgs(Chr(&HD)))
        ' The supplier code stays locked until a payment covers the balance.
        TextBox4.ReadOnly = True

        JrBtnNet2.Texto = "Efectivo"
        TextBox1.Text = Format(InicioCarga.RegPrecioTotalCompras, "C" & D)

        ' Slot 0 is type 1, so after a reset it never adds to the supplier balance in TextBox8.
        Tpago(0) = 1
        TpagoCadena(0) = "Efectivo"
        TextBox1.Focus()

        RegPrecioTotal2 = InicioCarga.RegPrecioTotalCompras
        JrBtnNet11.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)


        TextBox9.Text = ""
        TextBox10.Text = ""
        TextBox11.Text = ""

        TextBox9.ReadOnly = True
        TextBox10.ReadOnly = True
        TextBox11.ReadOnly = True

        ' Zeroed adjustments are left off the ticket footer, which prints each one only when it is
        ' above zero.
        Recargo = 0
        Bonificacion = 0
        DevEnv = 0
        Vuelto = 0

    End Sub
    ''' <summary>
    ''' Repeats Reiniciar's payment reset. It leaves TextBox9–11 and Recargo, Bonificacion, DevEnv
    ''' and Vuelto as they are, and only selects TextBox1 without focusing it. Keeping the
    ''' adjustment boxes lets the surcharge and discount handlers call it and still read them.
    ''' </summary>
    Public Sub Borrar()

        Label2.Text = ""
        Label3.Text = ""
        Label5.Text = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        JrBtnNet2.Texto = ""
        JrBtnNet3.Texto = ""
        JrBtnNet4.Texto = ""
        For I As Byte = 0 To 2
            Tpago(I) = 0
            Pagos(I) = 0
            Saldos(I) = 0
        Next I
        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False
        Label6.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = False
        JrBtnNet3.Visible = False
        JrBtnNet4.Visible = False
        JrBtnNet1.Texto = "Su Vuelto: " & Format(0, "C" & D)
        TextBox4.Text = ""
        TextBox4_KeyPress(TextBox4, New System.Windows.Forms.KeyPressEventArgs(Chr(&HD)))
        TextBox4.ReadOnly = True

        JrBtnNet2.Texto = "Efectivo"
        TextBox1.Text = Format(InicioCarga.RegPrecioTotalCompras, "C" & D)
        TpagoCadena(0) = "Efectivo"
        Tpago(0) = 1

        RegPrecioTotal2 = InicioCarga.RegPrecioTotalCompras
        JrBtnNet11.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)


        TextBox1.SelectAll()

    End Sub
    ''' <summary>
    ''' Draws one page of the ticket per call. linea holds the next grid row and copias the copies
    ''' already done; both are kept between calls so printing resumes where the last page stopped.
    ''' </summary>
    Private Sub ImprimirTicket_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirTicket.PrintPage

        Dim fontDecripcion As Font = New Drawing.Font("arial", 8, FontStyle.Bold)
        Dim ObjBrush As New SolidBrush(Color.Black)
        Dim fontCodItem As Font = New Drawing.Font("arial", 8, FontStyle.Regular)

        Dim AltoFuente As Single = fontDecripcion.GetHeight(e.Graphics)
        Dim YTmp As Integer = e.MarginBounds.Top

        Dim Cant As Integer = 0
        Dim Fin As Boolean = False

        ' The header is drawn only when linea is 0, which is the first page of each copy.
        If linea = 0 Then
            ' A logo image from the application folder takes priority, then a text logo from
            ' settings, then the program name.
            If My.MySettings.Default.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") = True Then

                Dim Logo As Drawing.Image
                Logo = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                Dim RecL As Integer = 10   'left'
                Dim RecS As Integer = e.MarginBounds.Top    'top'
                e.Graphics.DrawImage(Logo, RecL, RecS, 165, 53)
                Logo.Dispose()

                ' The cursor moves down past the 53-unit logo plus one line. The text-logo branch
                ' reserves the same space.
                YTmp = YTmp + (AltoFuente + 53)

            ElseIf My.MySettings.Default.SeleccionLogo = False And My.MySettings.Default.Logo <> "" Then

                ' The text logo is drawn at size 12, using only the font name from settings.
                If IsNothing(My.MySettings.Default.Logo) = False And My.MySettings.Default.Logo <> "" And IsNothing(My.MySettings.Default.FuenteLogo) = False Then


                    Dim FuenteLogo As Font = New Drawing.Font(My.MySettings.Default.FuenteLogo.Name, 12, FontStyle.Regular)

                    Dim ObjColor As New SolidBrush(My.MySettings.Default.ColorLogoFore)


                    e.Graphics.DrawString(My.MySettings.Default.Logo, FuenteLogo, ObjColor, 10 _
                    , e.MarginBounds.Top)
                End If

                YTmp = YTmp + (AltoFuente + 53)

            Else

                e.Graphics.DrawString(NOMBREPrograma, fontDecripcion, ObjBrush, 5, YTmp)
                YTmp = YTmp + AltoFuente

            End If

            e.Graphics.DrawString("Presupuesto", fontDecripcion, ObjBrush, 5, YTmp)
            YTmp = YTmp + AltoFuente

            e.Graphics.DrawString("Caja Nº " & NroCaja & "  " & CajaCompras.Compra.Texto, fontDecripcion, ObjBrush, 5, YTmp)
            YTmp = YTmp + AltoFuente

            e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), fontDecripcion, ObjBrush, 5, YTmp)
            YTmp = YTmp + AltoFuente

            e.Graphics.DrawString("Cant. -  Tipo Prod. -  Desc.  - $ uni. -  subt.", fontDecripcion, ObjBrush, 5, YTmp)
            YTmp = YTmp + AltoFuente

            YTmp = YTmp + AltoFuente


        End If

        ' Rows are printed from where the previous page stopped. Quantity is cut to 4 characters
        ' and description to 20, with columns at x positions 5, 30, 150 and 210.
        For l As Long = linea To CajaCompras.DataGrid1.RowCount - 1
            e.HasMorePages = False

            e.Graphics.DrawString(Mid(CajaCompras.DataGrid1.Rows(l).Cells("Cantidad").Value.ToString, 1, 4), fontCodItem, ObjBrush, 5, YTmp)
            e.Graphics.DrawString(Mid(CajaCompras.DataGrid1.Rows(l).Cells("Descripcion").Value.ToString, 1, 20), fontCodItem, ObjBrush, 30, YTmp)
            e.Graphics.DrawString(CajaCompras.DataGrid1.Rows(l).Cells("codprecio").Value.ToString, fontCodItem, ObjBrush, 150, YTmp)
            e.Graphics.DrawString(Format(CajaCompras.DataGrid1.Rows(l).Cells("subtotal").Value, "$ #.#0").ToString, fontCodItem, ObjBrush, 210, YTmp)
            linea += 1
            Cant += 1
            YTmp = YTmp + AltoFuente
            ' Reaching the bottom margin ends the page. linea already points at the next row, so
            ' the following call continues from it.
            If YTmp >= e.MarginBounds.Bottom Then
                Fin = True
                Exit For
            End If

        Next

        YTmp = YTmp + AltoFuente

        ' Once all rows are printed, a further copy is started from the header if the printer asks
        ' for more. With Copies 2 and copias 1, copias becomes 2 and a new page begins. On that
        ' second pass no more copies are started, so the footer is drawn.
        If linea >= CajaCompras.DataGrid1.RowCount And copias < ImprimirTicket.PrinterSettings.Copies Then
            copias = copias + 1
            linea = 0
            Fin = True
        End If


        ' While pages or copies remain, the footer is skipped, so it appears only at the end of
        ' the last copy.
        If Fin = True Then
            e.HasMorePages = True
            nroPagina = nroPagina + 1
        Else
            e.HasMorePages = False
            linea = 0
            ' Resetting linea and copias leaves the next print job starting from the first row and
            ' first copy.
            copias = 1


            e.Graphics.DrawString(JRBtnNet6.Texto, fontDecripcion, ObjBrush, 5, YTmp)

            YTmp = YTmp + AltoFuente

            If Recargo > 0 Then

                e.Graphics.DrawString("Recargo... " & Recargo, fontDecripcion, ObjBrush, 5, YTmp)
                YTmp = YTmp + AltoFuente
            End If
            If Bonificacion > 0 Then
                e.Graphics.DrawString("Bonificacion... " & Bonificacion, fontDecripcion, ObjBrush, 5, YTmp)
                YTmp = YTmp + AltoFuente
            End If

            If DevEnv > 0 Then
                e.Graphics.DrawString("Dev.Envases... " & DevEnv, fontDecripcion, ObjBrush, 5, YTmp)
                YTmp = YTmp + AltoFuente
            End If
            YTmp = YTmp + AltoFuente
            e.Graphics.DrawString(JrBtnNet11.Texto, fontDecripcion, ObjBrush, 5, YTmp)
            YTmp = YTmp + AltoFuente


            ' Only used slots are listed, each with its label and amount.
            For I As Byte = 0 To 2
                If Tpago(I) > 0 Then
                    e.Graphics.DrawString(TpagoCadena(I) & " " & Pagos(I), fontDecripcion, ObjBrush, 5, YTmp)
                    YTmp = YTmp + AltoFuente

                End If
            Next I
            e.Graphics.DrawString("Su Vuelto... " & Vuelto, fontDecripcion, ObjBrush, 5, YTmp)
            YTmp = YTmp + AltoFuente

        End If

        fontDecripcion.Dispose()
        fontCodItem.Dispose()
        ObjBrush.Dispose()

    End Sub

    ''' <summary>
    ''' Enter in the surcharge box rebuilds the total from the base purchase amount and all three
    ''' adjustment boxes.
    ''' </summary>
    Private Sub TextBox9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox9.KeyPress
        Try

            Select Case Asc(e.KeyChar)

                Case 13

                    e.Handled = True
                    If TextBox9.Text <> "" Then
                        ' Borrar runs first because it clears the payments and resets
                        ' RegPrecioTotal2 to the base total; the adjustments are then applied
                        ' again.
                        Borrar()
                        Recargo = CDbl(TextBox9.Text)
                        RegPrecioTotal2 = InicioCarga.RegPrecioTotalCompras
                        If TextBox9.Text <> "" Then
                            ' Total = base + surcharge − discount − TextBox11. For example, 1000 +
                            ' 50 − 20 − 0 = 1030, which also becomes the suggested cash payment.
                            RegPrecioTotal2 = RegPrecioTotal2 + CDec(TextBox9.Text)
                        End If
                        If TextBox10.Text <> "" Then
                            RegPrecioTotal2 = RegPrecioTotal2 - CDec(TextBox10.Text)
                        End If
                        If TextBox11.Text <> "" Then
                            RegPrecioTotal2 = RegPrecioTotal2 - CDec(TextBox11.Text)
                        End If

                        JrBtnNet11.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)

                        TextBox1.Text = Format(RegPrecioTotal2, "C" & D)
                    End If
                    ' Focus returns to the first payment even when the surcharge box was empty.
                    TextBox1.Focus()
                    TextBox1.SelectAll()

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub TextBox9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        Res = vali.ValidaDbPesos(TextBox9)
    End Sub

    ''' <summary>
    ''' Same rebuild for the discount box, storing only Bonificacion. Both handlers use the same
    ''' formula, so the order in which the adjustments are entered does not change the total.
    ''' </summary>
    Private Sub TextBox10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox10.KeyPress
        Try

            Select Case Asc(e.KeyChar)

                Case 13

                    e.Handled = True
                    If TextBox10.Text <> "" Then
                        Borrar()
                        Bonificacion = CDbl(TextBox10.Text)
                        RegPrecioTotal2 = InicioCarga.RegPrecioTotalCompras
                        If TextBox9.Text <> "" Then
                            RegPrecioTotal2 = RegPrecioTotal2 + CDec(TextBox9.Text)
                        End If
                        If TextBox10.Text <> "" Then
                            RegPrecioTotal2 = RegPrecioTotal2 - CDec(TextBox10.Text)
                        End If
                        If TextBox11.Text <> "" Then
                            RegPrecioTotal2 = RegPrecioTotal2 - CDec(TextBox11.Text)
                        End If

                        JrBtnNet11.Texto = "Total : " & Format(RegPrecioTotal2, "C" & D)

                        TextBox1.Text = Format(RegPrecioTotal2, "C" & D)
                    End If
                    TextBox1.Focus()
                    TextBox1.SelectAll()

            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub TextBox10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox10.TextChanged
        Res = vali.ValidaDbPesos(TextBox10)
    End Sub

End Class
