' Keeps the article form's three sale prices in step with the cost, the margins and the VAT rate,
' and wires the key handling, field validation and buttons that open the related catalog forms.
' Each price is the cost times a factor chosen by the checked VAT option: no VAT applies only the
' margin, simple VAT adds the margin and VAT percentages together, and compound VAT multiplies the
' margin factor by the VAT factor. Changing the VAT rate recomputes all three prices, and changing
' the second margin recomputes only the second price. Pressing Enter in the second or third price
' works backwards to that price's margin and then rewrites the price from it. Recomputation
' happens only while ModoEdicion is True and the fields it reads are filled in, and nothing is
' recomputed when none of the three VAT options is checked.
Partial Class ABMArticulos
    Inherits System.Windows.Forms.Form

    Private Sub PorcentajeIVA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorcentajeIVA.TextChanged
        ' The validation result goes to the shared Res field, but Res is not checked here, so the
        ' recomputation below runs whatever it returns.
        Res = vali.ValidaDbPos(PorcentajeIVA)

        ' First price. Worked example with cost 100, margin 30 and IVA 21: no VAT gives 100 × 1.30
        ' = 130, simple VAT gives 100 × (1 + 0.30 + 0.21) = 151, and compound VAT gives 100 × 1.30
        ' × 1.21 = 157.3, each formatted with "C" & D.
        If SinIVA.Checked Then
            ' The no-VAT branch never reads PorcentajeIVA, so it runs even when the rate field is
            ' empty, unlike the two VAT branches.
            If ModoEdicion = True And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" Then
                PrecioFactura.Text = Format((CDec(PorcentajeUtilidad.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
            End If

        Else
            If IVASimple.Checked Then
                If ModoEdicion = True And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                    PrecioFactura.Text = Format((CDec(PorcentajeUtilidad.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                End If
            Else
                If IVACompuesto.Checked Then
                    If ModoEdicion = True And PorcentajeUtilidad.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        PrecioFactura.Text = Format((CDec(PorcentajeUtilidad.Text) / 100 + 1) * ((CDec(PorcentajeIVA.Text) / 100) + 1) * CDec(Costo.Text), "C" & D)
                    End If
                End If
            End If
        End If


        ' The same three formulas are applied to the second price using PorcentajeUtilidad2; cost
        ' and VAT rate are shared by all three prices.
        If SinIVA.Checked Then
            If ModoEdicion = True And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" Then
                PrecioFactura2.Text = Format((CDec(PorcentajeUtilidad2.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
            End If

        Else
            If IVASimple.Checked Then
                If ModoEdicion = True And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                    PrecioFactura2.Text = Format((CDec(PorcentajeUtilidad2.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                End If
            Else
                If IVACompuesto.Checked Then
                    If ModoEdicion = True And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        PrecioFactura2.Text = Format((CDec(PorcentajeUtilidad2.Text) / 100 + 1) * ((CDec(PorcentajeIVA.Text) / 100) + 1) * CDec(Costo.Text), "C" & D)
                    End If
                End If
            End If
        End If

        ' The same three formulas are applied to the third price using PorcentajeUtilidad3.
        If SinIVA.Checked Then
            If ModoEdicion = True And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" Then
                PrecioFactura3.Text = Format((CDec(PorcentajeUtilidad3.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
            End If

        Else
            If IVASimple.Checked Then
                If ModoEdicion = True And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                    PrecioFactura3.Text = Format((CDec(PorcentajeUtilidad3.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                End If
            Else
                If IVACompuesto.Checked Then
                    If ModoEdicion = True And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        PrecioFactura3.Text = Format((CDec(PorcentajeUtilidad3.Text) / 100 + 1) * ((CDec(PorcentajeIVA.Text) / 100) + 1) * CDec(Costo.Text), "C" & D)
                    End If
                End If

            End If
        End If
    End Sub

    Private Sub DateTimePickerFechaCaducidad_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePickerFechaCaducidad.ValueChanged
        ' Copies the picked date as day/month/year text; the assignment fires
        ' FechaCaducidad_TextChanged, so a picked date goes through the same ValidaFe check as a
        ' typed one.
        FechaCaducidad.Text = Format(DateTimePickerFechaCaducidad.Value, "dd/MM/yyyy")
    End Sub

    Private Sub FechaCaducidad_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FechaCaducidad.KeyDown
        ' Key handling is passed to Teclas with this field's own number; each field here passes a
        ' distinct number, except the two alternative prices, which share 15.
        Teclas(227, e.KeyCode)
    End Sub

    Private Sub FechaCaducidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FechaCaducidad.TextChanged
        Res = vali.ValidaFe(FechaCaducidad)
    End Sub

    Private Sub FechaPedidoMask_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles FechaPedidoMask.MaskInputRejected

    End Sub

    Private Sub StockNuevo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StockNuevo.KeyDown

        Teclas(226, e.KeyCode)
    End Sub

    Private Sub StockNuevo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockNuevo.TextChanged

    End Sub

    Private Sub FechaStock_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FechaStock.KeyDown

        Teclas(325, e.KeyCode)
    End Sub

    Private Sub FechaStock_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FechaStock.TextChanged

    End Sub

    Private Sub Observaciones_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Observaciones.KeyDown
        Teclas(323, e.KeyCode)
    End Sub

    Private Sub EditSeccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSeccion.Click
        ' The form is hidden first because WinForms will not show an already visible form as a
        ' modal dialog, and QuitarMdiParent is called on it before ShowDialog.
        ABMSecciones.Visible = False
        QuitarMdiParent(ABMSecciones)
        ABMSecciones.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' the dialog returns, and focus then goes back to the matching code field.
        ABMSecciones.Dispose()
        CodigoSeccion.Focus()
    End Sub

    Private Sub EditRubro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditRubro.Click
        ' Same sequence of hide, modal show, dispose and refocus as EditSeccion_Click, repeated
        ' below for marcas, unidades, envases and proveedores.
        ABMRubros.Visible = False
        QuitarMdiParent(ABMRubros)
        ABMRubros.ShowDialog()
        ABMRubros.Dispose()
        CodigoRubro.Focus()
    End Sub

    Private Sub EditMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditMarca.Click
        ABMMarcas.Visible = False
        QuitarMdiParent(ABMMarcas)
        ABMMarcas.ShowDialog()
        ABMMarcas.Dispose()
        CodigoMarca.Focus()
    End Sub

    Private Sub EditUnidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditUnidad.Click
        ABMUnidades.Visible = False
        QuitarMdiParent(ABMUnidades)
        ABMUnidades.ShowDialog()
        ABMUnidades.Dispose()
        CodigoUnidad.Focus()
    End Sub

    Private Sub EditEnvase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditEnvase.Click
        ABMEnvases.Visible = False
        QuitarMdiParent(ABMEnvases)
        ABMEnvases.ShowDialog()
        ABMEnvases.Dispose()
        CodigoEnvase.Focus()
    End Sub

    Private Sub EditProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditProveedor.Click
        ABMProveedores.Visible = False
        QuitarMdiParent(ABMProveedores)
        ABMProveedores.ShowDialog()
        ABMProveedores.Dispose()
        CodigoProveedor.Focus()
    End Sub

    Private Sub Util01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Util01.Click

    End Sub

    Private Sub Importar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Importar.Click
        ' Opened modeless with Show, so this form stays usable while the import window is open,
        ' and nothing here disposes it.
        ImportarExcel.Show()
    End Sub

    Private Sub PrecioFactura3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrecioFactura3.TextChanged
        ' Only validates: typing in the third price does not change its margin until Enter is
        ' pressed in PrecioFactura3_KeyDown.
        Res = vali.ValidaDbPesos(PrecioFactura3)
    End Sub

    Private Sub PorcentajeUtilidad2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorcentajeUtilidad2.TextChanged
        ' Any exception, such as CDec on text that is not a number, is shown in a message box
        ' instead of escaping the event.
        Try
            ' Uses ValidaDb, where the VAT rate field uses ValidaDbPos.
            Res = vali.ValidaDb(PorcentajeUtilidad2)

            ' Only the second price is recomputed, and the first and third prices are left as they
            ' are.
            If SinIVA.Checked Then
                If ModoEdicion = True And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" Then
                    PrecioFactura2.Text = Format((CDec(PorcentajeUtilidad2.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                End If

            Else
                If IVASimple.Checked Then
                    If ModoEdicion = True And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        PrecioFactura2.Text = Format((CDec(PorcentajeUtilidad2.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                    End If
                Else
                    If IVACompuesto.Checked Then
                        If ModoEdicion = True And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                            PrecioFactura2.Text = Format((CDec(PorcentajeUtilidad2.Text) / 100 + 1) * ((CDec(PorcentajeIVA.Text) / 100) + 1) * CDec(Costo.Text), "C" & D)
                        End If
                    End If
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PrecioFactura2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrecioFactura2.TextChanged
        Res = vali.ValidaDbPesos(PrecioFactura2)
    End Sub

    Private Sub PrecioFactura2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PrecioFactura2.KeyDown
        Teclas(15, e.KeyCode)
        ' Enter turns a typed price back into a margin, but only in edit mode with a nonzero cost,
        ' a numeric price and, when VAT applies, an IVA entered.
        If e.KeyCode = Keys.Enter And ModoEdicion = True And Costo.Text <> "" And IsNumeric(PrecioFactura2.Text) AndAlso CDec(Costo.Text) <> 0 AndAlso (SinIVA.Checked OrElse PorcentajeIVA.Text <> "") Then
            If SinIVA.Checked Then
                ' This reverses the no-VAT formula: a price of 130 over a cost of 100 gives 130 −
                ' 100 = 30.000.
                PorcentajeUtilidad2.Text = Format(CDec(PrecioFactura2.Text) / CDec(Costo.Text) * 100 - 100, "0.000")
            Else
                If IVASimple.Checked Then
                    ' Simple VAT takes the rate off after the ratio: 151 / 100 × 100 − 100 − 21 =
                    ' 30.000.
                    PorcentajeUtilidad2.Text = Format(CDec(PrecioFactura2.Text) / CDec(Costo.Text) * 100 - 100 - CDec(PorcentajeIVA.Text), "0.000")
                Else
                    If IVACompuesto.Checked Then
                        ' Compound VAT divides the VAT factor out before removing the 1: (157.3 /
                        ' 100 / 1.21 − 1) × 100 = 30.000.
                        PorcentajeUtilidad2.Text = Format((CDec(PrecioFactura2.Text) / CDec(Costo.Text) / (CDec(PorcentajeIVA.Text) / 100 + 1) - 1) * 100, "0.000")
                    End If
                End If
            End If


            ' Rebuilds the price from the margin rounded to three decimals, so the field ends in
            ' the same currency format the other handlers write. Writing PorcentajeUtilidad2 above
            ' also fires PorcentajeUtilidad2_TextChanged, which runs this same computation.
            If SinIVA.Checked Then
                If ModoEdicion = True And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" Then
                    PrecioFactura2.Text = Format((CDec(PorcentajeUtilidad2.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                End If

            Else
                If IVASimple.Checked Then
                    If ModoEdicion = True And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        PrecioFactura2.Text = Format((CDec(PorcentajeUtilidad2.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                    End If
                Else
                    If IVACompuesto.Checked Then
                        If ModoEdicion = True And PorcentajeUtilidad2.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                            PrecioFactura2.Text = Format((CDec(PorcentajeUtilidad2.Text) / 100 + 1) * ((CDec(PorcentajeIVA.Text) / 100) + 1) * CDec(Costo.Text), "C" & D)
                        End If
                    End If
                End If
            End If

        End If
    End Sub
    Private Sub PrecioFactura3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PrecioFactura3.KeyDown
        Teclas(15, e.KeyCode)
        ' Same Enter rule and the same inverse formulas as PrecioFactura2_KeyDown, applied to the
        ' third price and PorcentajeUtilidad3.
        If e.KeyCode = Keys.Enter And ModoEdicion = True And Costo.Text <> "" And IsNumeric(PrecioFactura3.Text) AndAlso CDec(Costo.Text) <> 0 AndAlso (SinIVA.Checked OrElse PorcentajeIVA.Text <> "") Then
            If SinIVA.Checked Then
                PorcentajeUtilidad3.Text = Format(CDec(PrecioFactura3.Text) / CDec(Costo.Text) * 100 - 100, "0.000")
            Else
                If IVASimple.Checked Then
                    PorcentajeUtilidad3.Text = Format(CDec(PrecioFactura3.Text) / CDec(Costo.Text) * 100 - 100 - CDec(PorcentajeIVA.Text), "0.000")
                Else
                    If IVACompuesto.Checked Then
                        PorcentajeUtilidad3.Text = Format((CDec(PrecioFactura3.Text) / CDec(Costo.Text) / (CDec(PorcentajeIVA.Text) / 100 + 1) - 1) * 100, "0.000")
                    End If
                End If
            End If

            ' Rewrites the third price from the three-decimal margin, so a typed 151 with simple
            ' VAT at 21 comes back as 30.000 and then as 151 formatted with "C" & D.
            If SinIVA.Checked Then
                If ModoEdicion = True And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" Then
                    PrecioFactura3.Text = Format((CDec(PorcentajeUtilidad3.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                End If

            Else
                If IVASimple.Checked Then
                    If ModoEdicion = True And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                        PrecioFactura3.Text = Format((CDec(PorcentajeUtilidad3.Text) / 100 + CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text), "C" & D)
                    End If
                Else
                    If IVACompuesto.Checked Then
                        If ModoEdicion = True And PorcentajeUtilidad3.Text <> "" And Costo.Text <> "" And PorcentajeIVA.Text <> "" Then
                            PrecioFactura3.Text = Format((CDec(PorcentajeUtilidad3.Text) / 100 + 1) * ((CDec(PorcentajeIVA.Text) / 100) + 1) * CDec(Costo.Text), "C" & D)
                        End If
                    End If
                End If
            End If

        End If
    End Sub
    Private Sub PorcentajeUtilidad2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PorcentajeUtilidad2.KeyDown
        ' Key handling only; the second price is recomputed by PorcentajeUtilidad2_TextChanged.
        Teclas(14, e.KeyCode)
    End Sub
End Class
