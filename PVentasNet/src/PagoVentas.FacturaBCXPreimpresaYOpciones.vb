' Draws a B/C/X invoice onto a preprinted sheet, and handles the payment form's option controls
' and print events. The PrintPage handlers route to the drawing routines.
' ImprimeFacturaBCXPreimpresa reloads the cash-register lines and document types, then draws the
' document letter, the date, the customer block, one row per sale line and a single total at fixed
' page coordinates. It accumulates into the shared TotalNeto and resets it and TotalIVA before
' leaving. Most option handlers return keyboard focus to the last visible payment box, trying
' Pago3, then Pago2, then Pago1, so the cashier can keep typing amounts.
Imports System.Drawing.Printing
Imports JRBtnNets.JRBtnNet
Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form

    Public Sub ImprimeFacturaBCXPreimpresa(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim NroItems As Integer
        Dim AnchoPage As Integer
        Dim Brocha As SolidBrush
        Dim TipoDoc As Byte
        Dim DatoCliente As String = ""
        ' The table is refilled on every page so prices and IVA reflect the stored lines at print
        ' time.
        CajadbDatatable.Clear()
        CajadbAdapter.Fill(CajadbDatatable)
        ' NroItems is counted from HistoricodbDatatable for a quote (presupuesto), capped at the rows
        ' of the grid and CajadbDatatable, and from CajadbDatatable otherwise, but the item values
        ' below always come from CajadbDatatable.
        If InicioCarga.Presupuesto = True Then
            NroItems = Math.Min(HistoricodbDatatable.Rows.Count, Math.Min(CajadbDatatable.Rows.Count, CajaVentas.DataGrid1.Rows.Count))
        Else
            NroItems = CajadbDatatable.Rows.Count
        End If
        ' AnchoPage is used only to place the footer text 150 units left of the reduced page
        ' width.
        AnchoPage = e.PageSettings.Bounds.Width - 15
        Dim lpuTitulo As New Font("arial", 10, (FontStyle.Regular Or FontStyle.Bold))
        Brocha = New SolidBrush(Color.Black)
        Dim lpuCuerpo As New Font("arial", 10, FontStyle.Regular)
        Dim lpuIvas As New Font("arial", 7, FontStyle.Regular)
        Dim lpuCuerpoBold As New Font("arial", 9, (FontStyle.Regular Or FontStyle.Bold))
        Dim lpuEmpresa As New Font("arial", 10, FontStyle.Regular)
        ' Every row step and gap below is a multiple of this body-font line height.
        Dim AltoLinea As Single = lpuCuerpo.GetHeight(e.Graphics)
        TipoDoc = InicioCarga.TipoDocImpreso
        DocumentosCajadbDataTable2.Clear()
        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataTable2)
        ' Only the first matching document-type row is used; an unknown code leaves DocumentoF as
        ' Nothing.
        DocRows = DocumentosCajadbDataTable2.Select("Codigo =" & TipoDoc)
        If DocRows.Length > 0 Then
            Try
                ' If TipoFactura cannot become a Char, the error is swallowed and DocumentoF is
                ' cleared as when no document type matches.
                DocumentoF = DocRows(0)("TipoFactura")

            Catch
                DocumentoF = Nothing
            End Try
        Else
            DocumentoF = Nothing
        End If
        Try
            Dim Tel As String = ""
            Dim Localidad As String = ""
            Dim Provincia As String = ""
            Dim Direccion As String = ""
            Dim RazonSocial As String = ""
            Dim Ley43 As String = ""
            Dim cat43 As String = ""
            Dim MPLinea As String = ""
            Dim MPLinea1A As String = ""
            Dim IT As String = ""
            Dim CUITD As String = ""
            Dim CategoriaIVA As String = ""
            Dim CAI As String = ""
            Dim RUC As String = ""
            Dim QCliente As String = ""
            Dim comentario As String = ""
            Dim VerifCEntidad As Boolean = False
            Dim TCuit As Boolean = False
            Dim DatosEmpresa As String = ""
            Dim Iva As String = ""

            ' Positions are absolute page coordinates, so the layout stays the same whatever the
            ' data holds.
            posicion = 17
            e.Graphics.DrawString("FACTURA : " & DocumentoF.ToString.ToUpper, lpuEmpresa, Brocha, 500, posicion)
            e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy"), lpuEmpresa, Brocha, 650, posicion)
            ' The three customer lines are skipped entirely when no customer code is entered; they
            ' print whatever BuscarCliente leaves in these variables.
            If CodigoCliente.Text <> "" Then
                BuscarCliente(CodigoCliente.Text, DatoCliente, Localidad, Direccion, Provincia, cat43, MPLinea, MPLinea1A, IT, Ley43, RazonSocial, QCliente, comentario, RUC, CAI, CategoriaIVA, CUITD, TCuit, VerifCEntidad, DatosEmpresa, Iva, Tel)
                posicion = 110
                e.Graphics.DrawString(CodigoCliente.Text & " " & DatoCliente & " Documento: " & CUITD, lpuEmpresa, Brocha, 80, posicion)
                posicion = 130
                e.Graphics.DrawString(Localidad & "  Localidad: " & Direccion & " Provincia: " & Provincia, lpuEmpresa, Brocha, 80, posicion)
                posicion = 150
                e.Graphics.DrawString(My.MySettings.Default.IT & ": " & IT & "  Cond. " & My.MySettings.Default.IVA & ": " & Iva, lpuEmpresa, Brocha, 80, posicion)
            End If
            posicion = 240
            e.Graphics.DrawString("Codigo", lpuCuerpoBold, Brocha, 30, posicion)
            e.Graphics.DrawString("Descripcion", lpuCuerpoBold, Brocha, 180, posicion)
            e.Graphics.DrawString("Cantidad", lpuCuerpoBold, Brocha, 500, posicion)
            e.Graphics.DrawString("Precio/U", lpuCuerpoBold, Brocha, 600, posicion)
            e.Graphics.DrawString("Importe", lpuCuerpoBold, Brocha, 700, posicion)
            Dim Cantidad As Decimal = 0
            Dim ItemPreUnit As Decimal = 0
            Dim Descripciones As String = ""
            Dim Code As String = ""
            Dim ItemPreUnitS As Decimal = 0
            Dim ItemImporte As Decimal = 0
            Dim ItemIVAF As Decimal = 0
            Dim tipoFila As Char = Nothing
            ' The first item row starts two line heights below the column headers.
            posicion = CInt((posicion + AltoLinea * 2))
            For Lineas = 0 To NroItems - 1
                ' Only the first character of codprecio decides how the line affects the total.
                tipoFila = Mid(CajaVentas.DataGrid1.Rows(Lineas).Cells("codprecio").Value.ToString, 1, 1)
                Code = CajaVentas.DataGrid1.Rows(Lineas).Cells("CodBarras").Value.ToString
                ' Descriptions are lower-cased and cut to MC characters so they stay inside their
                ' column.
                Descripciones = Mid(CajaVentas.DataGrid1.Rows(Lineas).Cells("Descripcion").Value.ToString.ToLower, 1, MC)
                ' The grid text is converted implicitly to Decimal, so a non-numeric quantity
                ' throws and ends in the Catch message.
                Cantidad = CajaVentas.DataGrid1.Rows(Lineas).Cells("Cantidad").Value.ToString
                ' Prices and IVA come from CajadbDatatable by the same index as the grid row, so
                ' both must hold the lines in the same order.
                ItemPreUnit = CajadbDatatable.Rows(Lineas).Item("PrecioUnitario")
                ItemIVAF = CajadbDatatable.Rows(Lineas).Item("IVA")
                ' Only document types 2, 3 and 4 print. Any other type shows the message and
                ' leaves at the first row, and the Finally block still resets the totals and
                ' disposes the drawing objects.
                If InicioCarga.TipoDocImpreso > 1 And InicioCarga.TipoDocImpreso < 5 Then
                    e.Graphics.DrawString(Code, lpuCuerpo, Brocha, 30, posicion)
                    e.Graphics.DrawString(Descripciones.ToString, lpuCuerpo, Brocha, 180, posicion)
                    e.Graphics.DrawString(Cantidad, lpuCuerpo, Brocha, 500, posicion)
                    ItemPreUnitS = ItemPreUnit
                    e.Graphics.DrawString(Format(ItemPreUnitS, "0.00"), lpuCuerpo, Brocha, 600, posicion)
                    ' For example, a quantity of 3 at 12.50 gives an importe of 37.50.
                    ItemImporte = Cantidad * ItemPreUnitS
                    ' Kinds "+" and "C" add the importe to the total and "-" and "B" subtract it.
                    ' Any other first character prints the row without changing the total.
                    Select Case tipoFila
                        Case "+"
                            TotalNeto = TotalNeto + ItemImporte
                        Case "-"
                            TotalNeto = TotalNeto - ItemImporte
                        Case "B"
                            TotalNeto = TotalNeto - ItemImporte
                        Case "C"
                            TotalNeto = TotalNeto + ItemImporte
                    End Select
                    e.Graphics.DrawString(Format(ItemImporte, "0.00"), lpuCuerpo, Brocha, 700, posicion)
                Else
                    MsgBox("No se puede imprimir el documento en esta impresora")
                    Exit Sub
                End If
                posicion = CInt(posicion + (AltoLinea))
            Next
            ' The total is placed one line below a fixed 610 however many rows were drawn, so long
            ' item lists can run into it.
            posicion = 610
            posicion = CInt(posicion + (AltoLinea))
            ' The same total is drawn at both the left and right margins, in currency format with
            ' D decimals.
            e.Graphics.DrawString(Format(TotalNeto, "C" & D), lpuTitulo, Brocha, 10, posicion)
            e.Graphics.DrawString(Format(TotalNeto, "C" & D), lpuTitulo, Brocha, 730, posicion)
            ' The totals are cleared here and again in Finally, so the next page or sale starts
            ' from zero even after an error.
            TotalNeto = 0
            TotalIVA = 0
            posicion = CInt((posicion + AltoLinea * 2))

            e.Graphics.DrawString("Dranorex.com.ar", lpuIvas, Brocha, AnchoPage - 150, posicion)
        Catch Ex As Exception
            MsgBox(Ex.Message)
        Finally
            TotalNeto = 0
            TotalIVA = 0
            Brocha.Dispose()
            lpuTitulo.Dispose()
            lpuCuerpo.Dispose()
            lpuIvas.Dispose()
            lpuCuerpoBold.Dispose()
            lpuEmpresa.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' For Impresora 2 the document type is the combo's bound value; for 0, 1, 3 and 4 it is the
    ''' list position. Any other value leaves TipoDocImpreso unchanged, and any error is ignored.
    ''' </summary>
    Private Sub ComboDoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboDoc.SelectedIndexChanged
        Try
            Select Case Impresora
                Case 2
                    InicioCarga.TipoDocImpreso = ComboDoc.SelectedValue
                Case 0, 1, 3, 4
                    InicioCarga.TipoDocImpreso = ComboDoc.SelectedIndex
            End Select
            If Pago3.Visible = True Then
                Pago3.Focus()
                Pago3.SelectAll()
            ElseIf Pago2.Visible = True Then
                Pago2.Focus()
                Pago2.SelectAll()
            ElseIf Pago1.Visible = True Then
                Pago1.Focus()
                Pago1.SelectAll()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints the current sale through ImprimeABCX under its sale number. From a quote it only
    ''' shows a message, so a quote cannot be re-quoted.
    ''' </summary>
    Private Sub ImprimirCotizacion_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImprimirCotizacion.PrintPage
        If InicioCarga.Presupuesto = False Then
            NumTicket = InicioCarga.NroVenta
            ImprimeABCX(e)
        Else
            MsgBox("No se puede realizar una Cotización desde una misma Cotización")
        End If
    End Sub

    ''' <summary>
    ''' Looks up the customer by code and returns the value in column 10, or 0 when that column is
    ''' DBNull. When no row matches, or an error is shown, the function ends without Return and
    ''' yields Decimal's default of 0.
    ''' </summary>
    Public Function SaldoCliente(ByVal CodCliente As Integer) As Decimal
        Try
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)

            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)

            Dim dc(1) As DataColumn
            dc(0) = ClientesdbDatatable.Columns("Codigo")

            ' Codigo is set as the primary key so that Rows.Find can locate the customer by code.
            ClientesdbDatatable.PrimaryKey = dc
            Dim drc As System.Data.DataRowCollection = ClientesdbDatatable.Rows
            ClientesdbDataRow = drc.Find(CodCliente)
            drc = Nothing
            If IsNothing(ClientesdbDataRow) = False Then
                With ClientesdbDataRow
                    If IsDBNull(.Item(10)) = False Then
                        Return .Item(10)
                    Else
                        Return 0
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub BorrarNota_Click(sender As Object, e As EventArgs) Handles BorrarNota.Click

        Nota.Text = ""

    End Sub

    Private Sub AgregarNota_Click(sender As Object, e As EventArgs) Handles AgregarNota.Click
        ' Checking the option enables the note box for typing; unchecking it disables the box and
        ' sends focus back to the payment boxes.
        If AgregarNota.Value = True Then
            Nota.Enabled = True
            Nota.Focus()
        Else
            Nota.Enabled = False
            If Pago3.Visible = True Then
                Pago3.Focus()
                Pago3.SelectAll()
            ElseIf Pago2.Visible = True Then
                Pago2.Focus()
                Pago2.SelectAll()
            ElseIf Pago1.Visible = True Then
                Pago1.Focus()
                Pago1.SelectAll()
            End If
        End If
    End Sub

    Private Sub TamañoFuente_ValueChanged(sender As Object, e As EventArgs) Handles TamañoFuente.ValueChanged
        ' The chosen size is stored as a regular Arial font and saved at once, so it persists
        ' across runs.
        My.MySettings.Default.TamañoFuente = New Drawing.Font("arial", Convert.ToSingle(TamañoFuente.Value), FontStyle.Regular)
        My.MySettings.Default.Save()
        If Pago3.Visible = True Then
            Pago3.Focus()
            Pago3.SelectAll()
        ElseIf Pago2.Visible = True Then
            Pago2.Focus()
            Pago2.SelectAll()
        ElseIf Pago1.Visible = True Then
            Pago1.Focus()
            Pago1.SelectAll()
        End If
    End Sub

    Private Sub MediaHoja_CheckedChanged(sender As Object, e As EventArgs) Handles MediaHoja.CheckedChanged
        ' Saved immediately so the half-sheet choice is kept for later sessions.
        My.MySettings.Default.MediaHoja = MediaHoja.Checked
        My.MySettings.Default.Save()
        If Pago3.Visible = True Then
            Pago3.Focus()
            Pago3.SelectAll()
        ElseIf Pago2.Visible = True Then
            Pago2.Focus()
            Pago2.SelectAll()
        ElseIf Pago1.Visible = True Then
            Pago1.Focus()
            Pago1.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Changing the option only moves focus back to the active payment box.
    ''' </summary>
    Private Sub Comprobante_CheckedChanged(sender As Object, e As EventArgs) Handles Comprobante.CheckedChanged
        If Pago3.Visible = True Then
            Pago3.Focus()
            Pago3.SelectAll()
        ElseIf Pago2.Visible = True Then
            Pago2.Focus()
            Pago2.SelectAll()
        ElseIf Pago1.Visible = True Then
            Pago1.Focus()
            Pago1.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Like the other option handlers, this only restores focus; the copy count itself is read
    ''' elsewhere.
    ''' </summary>
    Private Sub NroCopias_ValueChanged(sender As Object, e As EventArgs) Handles NroCopias.ValueChanged
        If Pago3.Visible = True Then
            Pago3.Focus()
            Pago3.SelectAll()
        ElseIf Pago2.Visible = True Then
            Pago2.Focus()
            Pago2.SelectAll()
        ElseIf Pago1.Visible = True Then
            Pago1.Focus()
            Pago1.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Each page of the preprinted type A sheet is drawn by ImprimeFacturaAPreimpresa.
    ''' </summary>
    Private Sub HojaPreimpresaFacturaA_PrintPage(sender As Object, e As PrintPageEventArgs) Handles HojaPreimpresaFacturaA.PrintPage
        ImprimeFacturaAPreimpresa(e)
    End Sub
    ''' <summary>
    ''' Each page of the preprinted B/C/X sheet is drawn by ImprimeFacturaBCXPreimpresa above.
    ''' </summary>
    Private Sub HojaPreimpresaFacturaBCX_PrintPage(sender As Object, e As PrintPageEventArgs) Handles HojaPreimpresaFacturaBCX.PrintPage

        ImprimeFacturaBCXPreimpresa(e)

    End Sub
End Class
