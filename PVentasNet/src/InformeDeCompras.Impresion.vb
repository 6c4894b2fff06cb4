' Prints a purchases report from the form. Clicking Button8 resets the row counter and page
' number, points the print document at the printer from settings and opens a preview, which raises
' PrintPage. The PrintPage handler draws a logo or the program name, then rows of JrBtnNet Texto
' values under Compras and Proveedores headings. Each row is placed at altura_texto times the
' form's linea_actual counter. The handler shares linea_actual, pagina and copias with
' Button8_Click, so linea_actual must be zero when a run starts, and it is set back to zero before
' each further PrintPage call.
Partial Public Class InformeDeCompras
    Inherits System.Windows.Forms.Form

    Private Sub ImprimirInforme_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirInforme.PrintPage

        Dim fuente_consolas As Font = New Font("arial", 10, FontStyle.Regular)
        Dim fuente_consolasTitulo As Font = New Font("arial", 12, FontStyle.Bold)

        ' Row height in the page's Graphics units; every Y below is altura_texto times
        ' linea_actual, so if it is 16, row 5 lands at Y = 80.
        Dim altura_texto As Integer = CInt(fuente_consolas.GetHeight(e.Graphics))
        ' A logo is drawn only when the chosen kind is usable: the image file must exist when
        ' SeleccionLogo is True, or the text Logo must be non-empty when it is False; otherwise
        ' the program name is printed instead.
        If (My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") = True) Or (My.Settings.SeleccionLogo = False And My.Settings.Logo <> "") Then
            If My.Settings.SeleccionLogo = True Then
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") = True Then
                    ' Image.FromFile keeps the file open until the image is disposed, which
                    ' happens right after drawing.
                    Dim image1 As System.Drawing.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")
                    Dim topMargin As Int32 = 10
                    Dim RightMargin As Int32 = 10
                    ' The four numbers are X, Y, width and height, so the logo fills a 175 by 63
                    ' box whose top-left corner is at (10, 10).
                    e.Graphics.DrawImage(image1, RightMargin, topMargin, RightMargin + 165, topMargin + 53)
                    image1.Dispose()
                End If
            Else
                ' Repeats the non-empty test and also requires a logo font, which DrawString
                ' needs.
                If IsNothing(My.Settings.Logo) = False And My.Settings.Logo <> "" And IsNothing(My.Settings.FuenteLogo) = False Then
                    Dim aBrush As Brush = New SolidBrush(My.Settings.ColorLogoFore)
                    e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, aBrush, 10, 10)
                    aBrush.Dispose()
                End If
            End If
            ' The logo is drawn at fixed positions rather than on a row, so five rows are skipped
            ' to start the text below it.
            linea_actual = linea_actual + 5
        Else
            ' From a fresh start (linea_actual = 0) the program name goes on row 1 and the next
            ' text on row 3.
            linea_actual = linea_actual + 1
            e.Graphics.DrawString(InicioCarga.NOMBREPrograma, fuente_consolasTitulo, Brushes.Black, 5, altura_texto * linea_actual)
            linea_actual = linea_actual + 1
            linea_actual = linea_actual + 1
        End If

        ' Each pair of increments leaves one empty row between blocks; value columns sit at X =
        ' 10, 200 and 400.
        e.Graphics.DrawString(JrBtnNet20.Texto, fuente_consolasTitulo, Brushes.Black, 0, altura_texto * linea_actual)
        linea_actual = linea_actual + 1
        linea_actual = linea_actual + 1
        e.Graphics.DrawString(JrBtnNet3.Texto, fuente_consolas, Brushes.Black, 200, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet4.Texto, fuente_consolas, Brushes.Black, 400, altura_texto * linea_actual)
        linea_actual = linea_actual + 1
        linea_actual = linea_actual + 1
        ' Compras block: heading, an empty row, then four rows of three columns, the last also
        ' holding the total.
        e.Graphics.DrawString("Compras", fuente_consolasTitulo, Brushes.Black, 10, altura_texto * linea_actual)
        linea_actual = linea_actual + 1
        linea_actual = linea_actual + 1
        e.Graphics.DrawString(JrBtnNet1.Texto, fuente_consolas, Brushes.Black, 10, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet2.Texto, fuente_consolas, Brushes.Black, 200, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet5.Texto, fuente_consolas, Brushes.Black, 400, altura_texto * linea_actual)
        linea_actual = linea_actual + 1
        e.Graphics.DrawString(JrBtnNet35.Texto, fuente_consolas, Brushes.Black, 10, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet29.Texto, fuente_consolas, Brushes.Black, 200, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet28.Texto, fuente_consolas, Brushes.Black, 400, altura_texto * linea_actual)
        linea_actual = linea_actual + 1
        e.Graphics.DrawString(JrBtnNet27.Texto, fuente_consolas, Brushes.Black, 10, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet26.Texto, fuente_consolas, Brushes.Black, 200, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet25.Texto, fuente_consolas, Brushes.Black, 400, altura_texto * linea_actual)
        linea_actual = linea_actual + 1
        e.Graphics.DrawString(JrBtnNet24.Texto, fuente_consolas, Brushes.Black, 10, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet23.Texto, fuente_consolas, Brushes.Black, 200, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet22.Texto, fuente_consolas, Brushes.Black, 400, altura_texto * linea_actual)
        ' The total is drawn in red at X = 550, on the same row as the last purchases line.
        e.Graphics.DrawString("  Total:   " + JrBtnNet36.Texto, fuente_consolas, Brushes.Red, 550, altura_texto * linea_actual)

        linea_actual = linea_actual + 1
        linea_actual = linea_actual + 1
        ' A second group of three rows follows after one empty row, without a heading of its own.
        e.Graphics.DrawString(JrBtnNet6.Texto, fuente_consolas, Brushes.Black, 10, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet7.Texto, fuente_consolas, Brushes.Black, 200, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet8.Texto, fuente_consolas, Brushes.Black, 400, altura_texto * linea_actual)
        linea_actual = linea_actual + 1
        e.Graphics.DrawString(JrBtnNet9.Texto, fuente_consolas, Brushes.Black, 10, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet10.Texto, fuente_consolas, Brushes.Black, 200, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet11.Texto, fuente_consolas, Brushes.Black, 400, altura_texto * linea_actual)
        linea_actual = linea_actual + 1
        e.Graphics.DrawString(JrBtnNet12.Texto, fuente_consolas, Brushes.Black, 10, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet13.Texto, fuente_consolas, Brushes.Black, 200, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet14.Texto, fuente_consolas, Brushes.Black, 400, altura_texto * linea_actual)
        linea_actual = linea_actual + 1
        linea_actual = linea_actual + 1
        ' Proveedores block: heading, one empty row, then a single row of three values.
        e.Graphics.DrawString("Proveedores", fuente_consolasTitulo, Brushes.Black, 10, altura_texto * linea_actual)
        linea_actual = linea_actual + 1
        linea_actual = linea_actual + 1
        e.Graphics.DrawString(JrBtnNet34.Texto, fuente_consolas, Brushes.Black, 10, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet33.Texto, fuente_consolas, Brushes.Black, 200, altura_texto * linea_actual)
        e.Graphics.DrawString(JrBtnNet30.Texto, fuente_consolas, Brushes.Black, 400, altura_texto * linea_actual)
        linea_actual = linea_actual + 1


        ' Compares the Y of the next row with the bottom of the margin area; once it is reached,
        ' pagina advances and the row counter restarts at the top.
        If (linea_actual * altura_texto) >= e.MarginBounds.Bottom Then
            pagina += 1
            linea_actual = 0
            e.HasMorePages = True
        End If
        ' In preview, each copy is one more PrintPage call. Starting from copias = 1 with Copies = 3,
        ' the calls see 1, 2 and 3, and the third one stops. The printer makes printed copies itself.
        If (copias < ImprimirInforme.PrinterSettings.Copies) And ImprimirInforme.PrintController.IsPreview Then
            copias += 1
            linea_actual = 0
            e.HasMorePages = True
        Else
            ' After the last preview copy, the counters return to their start values so the next
            ' print or preview begins at row 0 and copy 1.
            e.HasMorePages = False
            linea_actual = 0
            copias = 1
        End If
        ' Both fonts are created on every call, so they are disposed before returning.
        fuente_consolas.Dispose()
        fuente_consolasTitulo.Dispose()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            ' Resets the shared counters before each preview; copias is not reset here because the
            ' last PrintPage call of a run already sets it to 1.
            linea_actual = 0
            pagina = 1
            ' The printer comes from the Impresora setting, and the preview reads this document's
            ' PrinterSettings, including its Copies count.
            ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirInforme

            PrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            ' Any exception reaching this method is shown in a message box instead of propagating.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Hands off to verdetallecompras; none of the print counters are touched here.
        verdetallecompras()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Hands off to Verdetallesproveedores; none of the print counters are touched here.
        Verdetallesproveedores()

    End Sub


End Class
