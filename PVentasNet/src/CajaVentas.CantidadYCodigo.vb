' Handles the quantity and barcode boxes of the sales form. Editing the quantity recalculates the
' line price from quantity, unit price and the Porcentaje field. Pressing Enter in the quantity
' box commits the line through CargarVenta or moves focus to a missing field, and Enter in the
' barcode box starts Venta. The handlers share form-level state (Modo, Combo, ultimo, D,
' RegCantidad, RegPrecioVenta) with the rest of the class.
Option Strict Off
Option Explicit On

Partial Friend Class CajaVentas
    Inherits System.Windows.Forms.Form


    Private Sub BuffCantidad_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffCantidad.TextChanged
        Res = vali.ValidaDbPos(BuffCantidad)

        ' Without a product code, nothing is recalculated.
        If BuffCodigo.Text = "" Then
            Exit Sub
        End If


        ' Assigning "1" raises TextChanged again, so this handler re-enters and prices the line
        ' with quantity 1.
        If BuffCantidad.Text = "" Then
            BuffCantidad.Text = "1"
            BuffCantidad.SelectAll()
        End If

        If Not BuffCantidad.Text = "" And Not BuffCantidad.Text = "-" Then
            RegCantidad = BuffCantidad.Text
            If Not BuffPrecioUnidad.Text = "" And Not BuffPrecioUnidad.Text = "-" Then
                ' The price is quantity × unit price × Porcentaje / 100, formatted with D
                ' decimals. For example, 2 × 10 × 100 / 100 gives 20.
                RegPrecioVenta = Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100, "N" & D)
                BuffPrecio.Text = Format(RegPrecioVenta, "N" & D)
            End If 'precio unitario
        End If 'cantidad
        ' With Combo False and ultimo True, AuxPrecioFinal replaces the computed price in both the
        ' field and the text box.
        If Not Combo And ultimo Then
            RegPrecioVenta = Format(AuxPrecioFinal, "N" & D)
        End If

        If Not Combo And ultimo Then
            BuffPrecio.Text = Format(AuxPrecioFinal, "N" & D)
        End If

    End Sub

    Private Sub BuffCantidad_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffCantidad.Enter
        BuffCantidad.SelectAll()
    End Sub

    Private Sub BuffCantidad_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles BuffCantidad.KeyDown
        ' This only warns about quantities longer than seven characters; the key still goes
        ' through.
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Return And Me.BuffCantidad.TextLength > 7 Then
            MsgBox("Posible Error en Cantidad")
        End If
    End Sub

    Private Sub BuffCantidad_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles BuffCantidad.KeyPress
        If Asc(eventArgs.KeyChar) = 13 Then

            ' Exit Sub here skips the final Modo reset, so Modo keeps its value after a rejected
            ' quantity.
            If BuffCantidad.Text = "0" Or BuffCantidad.Text = "" Then
                MsgBox("¡La Cantidad no puede ser Nula!")
                BuffCantidad.SelectAll()
                Exit Sub
            End If

            ' With Modo True and every input present, the line is priced and committed at once.
            If Modo = True And Not BuffCantidad.Text = "" And Not BuffPrecioUnidad.Text = "" And Not Porcentaje.Text = "" Then
                BuffPrecio.Text = Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100, "N" & D)
                RegPrecioVenta = Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100, "N" & D)

                ' This stores the just-formatted BuffPrecio text, which matches the value computed
                ' above.
                If Modo = True And Not BuffPrecio.Text = "" Then
                    RegPrecioVenta = BuffPrecio.Text
                End If

                Modo = False

                CargarVenta()
            Else
                ' With Modo True, no price and a product code, the unit price defaults to 1 and
                ' focus moves to the price box for manual entry.
                If Modo = True And (BuffPrecio.Text = "" Or BuffPrecio.Text = "0") And Not BuffCodigo.Text = "" Then
                    BuffPrecioUnidad.Text = 1
                    RegPrecioUnitario = 1
                    BuffPrecio.Focus()
                Else
                    If Modo = False And Not BuffCantidad.Text = "" And Not BuffPrecioUnidad.Text = "" And Not Porcentaje.Text = "" Then
                        ' A unit price of zero or below sends focus back to that box instead of
                        ' committing the line.
                        If CDbl(BuffPrecioUnidad.Text) > 0 Then
                            BuffPrecio.Text = Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100, "N" & D)
                            RegPrecioVenta = Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100, "N" & D)
                            If Modo = True And Not BuffPrecio.Text = "" Then
                                RegPrecioVenta = BuffPrecio.Text
                            End If

                            Modo = False

                            CargarVenta()
                        Else
                            BuffPrecioUnidad.Focus()
                        End If
                    Else
                        ' If any input is missing, focus returns to the barcode box for the next
                        ' scan.
                        CodigoBarras.Focus()
                    End If
                End If
            End If
        End If

        ' This runs on every key press, not only Enter.
        Modo = False

    End Sub

    Private Sub CodigoBarras_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CodigoBarras.Enter
        CodigoBarras.SelectAll()
    End Sub

    Private Sub CodigoBarras_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CodigoBarras.KeyPress
        If Asc(eventArgs.KeyChar) = 13 Then
            Venta()
        End If
    End Sub
End Class
