' Prints this form's sales report by drawing its controls' text and user settings onto a page. The
' Button8 handler resets the shared row counter and page number, points the document at the
' printer named in settings, and opens a preview dialog. The preview then raises the PrintPage
' handler. That handler places every row at a vertical offset of the text font's line height times
' linea_actual. The handler and the button share linea_actual, pagina and copias, so linea_actual
' must be zero before a drawing starts. Two more buttons hand off to detail views.
Imports System.Drawing.Printing
Partial Public Class InformeDeVentas
    Inherits System.Windows.Forms.Form

#Region "Imprimir"
    Private Sub ImprimirInforme_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirInforme.PrintPage
        Dim fntTexto As New Font("arial", 10, FontStyle.Regular)
        Dim fntTextoNombreEmpresa As New Font("arial", 12, FontStyle.Bold)
        ' GetHeight returns a Single, and assigning it to an Integer rounds it. For example, a
        ' line height of 15.3 becomes 15, and row 10 is then drawn at y = 150.
        Dim altodelinea As Integer = fntTexto.GetHeight(e.Graphics)

        ' There are three cases. An image logo is drawn when SeleccionLogo is True and the logo
        ' file exists. A text logo is drawn when SeleccionLogo is False and Logo is not empty. In
        ' every other case the program name is printed instead of a logo.
        If (My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") = True) Or (My.Settings.SeleccionLogo = False And My.Settings.Logo <> "") Then
            '-----Logo en imagen
            If My.Settings.SeleccionLogo = True Then
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") = True Then
                    Dim img As Image = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    Dim x = 10
                    Dim y = 10
                    ' With x and y both 10, this overload draws the image at (10, 10), scaled to a
                    ' width of 175 and a height of 63, whatever the file's own size.
                    e.Graphics.DrawImage(img, y, x, y + 165, x + 53)
                    ' The image is disposed right after drawing, which releases the file each time
                    ' a page is printed.
                    img.Dispose()
                End If
            Else
                'o es logo en texto
                If Not IsNothing(My.Settings.Logo) = True And My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo) Then
                    Dim logo As Brush = New SolidBrush(My.Settings.ColorLogoFore)
                    e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, logo, 10, 10)
                End If
            End If
            ' Either logo branch leaves five rows of space. The program-name branch below advances
            ' three rows: one before the name and two after it.
            linea_actual += 5
        Else
            linea_actual += 1
            e.Graphics.DrawString(InicioCarga.NOMBREPrograma, fntTextoNombreEmpresa, Brushes.Black, 5, altodelinea * linea_actual)
            linea_actual += 1
            linea_actual += 1
        End If

        ' Five more rows are added after the header in every case. Each content row that follows
        ' uses columns at x = 10 for the label, 200 for the count and 400 for the amount.
        linea_actual += 5
        e.Graphics.DrawString(JrBtnNet20.Texto, fntTextoNombreEmpresa, Brushes.Black, 0, altodelinea * linea_actual)
        linea_actual += 1
        linea_actual += 1
        ' These two values share one row, at columns 200 and 400, under the bold heading above
        ' them.
        e.Graphics.DrawString(JrBtnNet3.Texto, fntTexto, Brushes.Black, 200, altodelinea * linea_actual)
        e.Graphics.DrawString(JrBtnNet4.Texto, fntTexto, Brushes.Black, 400, altodelinea * linea_actual)
        linea_actual += 1
        linea_actual += 1
        e.Graphics.DrawString("Ventas", fntTextoNombreEmpresa, Brushes.Black, 10, altodelinea * linea_actual)
        linea_actual += 1
        linea_actual += 1
        e.Graphics.DrawString(JrBtnNet1.Texto, fntTexto, Brushes.Black, 10, altodelinea * linea_actual)
        e.Graphics.DrawString(OperacionesVentas.Texto, fntTexto, Brushes.Black, 200, altodelinea * linea_actual)
        e.Graphics.DrawString(TotalVentas.Texto, fntTexto, Brushes.Black, 400, altodelinea * linea_actual)
        linea_actual += 1
        e.Graphics.DrawString(JrBtnNet35.Texto, fntTexto, Brushes.Black, 10, altodelinea * linea_actual)
        e.Graphics.DrawString(NroRecargos.Texto, fntTexto, Brushes.Black, 200, altodelinea * linea_actual)
        e.Graphics.DrawString(TotalRecargos.Texto, fntTexto, Brushes.Black, 400, altodelinea * linea_actual)
        linea_actual += 1
        e.Graphics.DrawString(JrBtnNet27.Texto, fntTexto, Brushes.Black, 10, altodelinea * linea_actual)
        e.Graphics.DrawString(NroBon.Texto, fntTexto, Brushes.Black, 200, altodelinea * linea_actual)
        e.Graphics.DrawString(TotalBon.Texto, fntTexto, Brushes.Black, 400, altodelinea * linea_actual)
        linea_actual += 1
        e.Graphics.DrawString(JrBtnNet24.Texto, fntTexto, Brushes.Black, 10, altodelinea * linea_actual)
        e.Graphics.DrawString(NroDev.Texto, fntTexto, Brushes.Black, 200, altodelinea * linea_actual)
        e.Graphics.DrawString(TotalDev.Texto, fntTexto, Brushes.Black, 400, altodelinea * linea_actual)
        ' The net total goes in red at x = 550, on the same row as the returns line rather than on
        ' its own row.
        e.Graphics.DrawString("  Total:   " & TotalNeto.Texto, fntTexto, Brushes.Red, 550, altodelinea * linea_actual)
        linea_actual += 1
        linea_actual += 1
        e.Graphics.DrawString(JrBtnNet6.Texto, fntTexto, Brushes.Black, 10, altodelinea * linea_actual)
        e.Graphics.DrawString(NroEfect.Texto, fntTexto, Brushes.Black, 200, altodelinea * linea_actual)
        e.Graphics.DrawString(TotalEfect.Texto, fntTexto, Brushes.Black, 400, altodelinea * linea_actual)
        linea_actual += 1
        e.Graphics.DrawString(JrBtnNet9.Texto, fntTexto, Brushes.Black, 10, altodelinea * linea_actual)
        e.Graphics.DrawString(NroCorr.Texto, fntTexto, Brushes.Black, 200, altodelinea * linea_actual)
        e.Graphics.DrawString(TotalCorr.Texto, fntTexto, Brushes.Black, 400, altodelinea * linea_actual)
        linea_actual += 1
        e.Graphics.DrawString(JrBtnNet12.Texto, fntTexto, Brushes.Black, 10, altodelinea * linea_actual)
        e.Graphics.DrawString(NroOtros.Texto, fntTexto, Brushes.Black, 200, altodelinea * linea_actual)
        e.Graphics.DrawString(TotalOtros.Texto, fntTexto, Brushes.Black, 400, altodelinea * linea_actual)
        linea_actual += 1
        linea_actual += 1
        e.Graphics.DrawString("Clientes", fntTextoNombreEmpresa, Brushes.Black, 10, altodelinea * linea_actual)
        linea_actual += 1
        linea_actual += 1
        e.Graphics.DrawString(JrBtnNet34.Texto, fntTexto, Brushes.Black, 10, altodelinea * linea_actual)
        e.Graphics.DrawString(NroCC.Texto, fntTexto, Brushes.Black, 200, altodelinea * linea_actual)
        e.Graphics.DrawString(TotalCC.Texto, fntTexto, Brushes.Black, 400, altodelinea * linea_actual)
        linea_actual += 1


        ' The comparison is in the same page units as the drawing coordinates. Once the next row
        ' would reach the bottom margin, the counter restarts and the page number is advanced.
        If linea_actual * altodelinea >= e.MarginBounds.Bottom Then
            pagina += 1
            linea_actual = 0
            e.HasMorePages = True
        End If

        ' Each call to this handler draws the whole report once, so copies are counted here.
        ' In preview, another page is requested while copias is below the printer's Copies setting;
        ' when it is not, or when printing to the printer, printing stops and copias goes back to 1.
        If copias < ImprimirInforme.PrinterSettings.Copies And ImprimirInforme.PrintController.IsPreview Then
            copias = copias + 1
            linea_actual = 0
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            linea_actual = 0
            copias = 1
        End If
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The counters are reset before the preview opens, so each preview starts drawing at the
        ' top of the page. Any exception from setting the printer or showing the dialog is shown
        ' in a message box instead of being thrown on.
        Try
            linea_actual = 0
            pagina = 1
            ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirInforme
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The click only calls verdetalleventas. The sales detail view is handled entirely there.
        verdetalleventas()
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' The click only calls verdettalleclientes. The customer detail view is handled entirely
        ' there.
        verdettalleclientes()
    End Sub

End Class
