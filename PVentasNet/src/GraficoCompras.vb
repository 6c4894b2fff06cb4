' Builds a purchases report form: on load it binds the cash-register list and draws the chart, and
' its buttons clear filters, pick a seller or supplier, redraw, preview or print. Printing and
' preview share one PrintPage handler that uses the fields pagina, linea_actual and copias to lay
' out two pages per copy: page 1 lists the first Contador entries of Totales and their sum, and
' page 2 shows the captured chart bitmap. CopiarGrafico must run before each print or preview so
' that img holds a current screen copy of Chart1.
Option Explicit On
Public Class GraficoCompras

    ''' <summary>
    ''' Sums payment minus change from supplier payments dated on or after today; the date is fixed
    ''' into the SQL as a #MM/dd/yyyy# literal when the form is built.
    ''' </summary>
    Private ReadOnly SumaTotalMesAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select sum(PagosProveedores.pago-PagosProveedores.Vuelto) as Total from PagosProveedores where PagosProveedores.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", dbConnection)
    Private ReadOnly SumaTotalMesDataTable As DataTable = New DataTable
    Dim Dia1, Dia2 As Date

    Private ReadOnly ConfiguracionCajadbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As DataSet = New DataSet()
    Private ReadOnly ConfiguracionCajadbDataTable As DataTable = New DataTable()
    Private ReadOnly ConfiguracionCajadbDataRow As DataRow
    ''' <summary>
    ''' Row labels for the yearly mode, indexed 0 to 11 by the print loop.
    ''' </summary>
    Private ReadOnly Meses() As String = {"ENE", "FEB", "MAR", "ABR", "MAY", "JUN", "JUL", "AGO", "SEP", "OCT", "NOV", "DIC"}

    ''' <summary>
    ''' Number of rows the print loop reads; it must be at least 1 when page 1 prints, because
    ''' CByte(Contador - 1) raises an OverflowException for 0.
    ''' </summary>
    Private Contador As Byte
    ''' <summary>
    ''' Holds 31 values (indexes 0 to 30), enough for a month of days, 24 hours or 12 months.
    ''' </summary>
    Private ReadOnly Totales(30) As Double
    ''' <summary>
    ''' Current line on the page being printed; a Y position is altolinea * linea_actual.
    ''' </summary>
    Dim linea_actual As Integer = 0
    Dim pagina As Integer = 1
    Dim copias As Integer = 1
    ''' <summary>
    ''' Chart capture drawn on page 2; CopiarGrafico replaces it and disposes the previous bitmap.
    ''' </summary>
    Dim img As System.Drawing.Bitmap

    Private Sub GraficoCompras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ConfiguracionCajadbDataTable.Clear()
        ' Loads the table schema into the separate dataset, while Fill below loads the rows into
        ' the table bound to the combo.
        ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Leaves the combo blank, so no register is selected after binding.
        Cajas.Text = ""
        ' On days 29 to 31 the month picker is set to the 28th of the current month, for example
        ' the 30th becomes the 28th.
        If Now.Day > 28 Then
            Mes.Value = New Date(Now.Year, Now.Month, 28)
        End If
        CargarGrafico()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Clears every filter and redraws the chart with all registers, sellers and suppliers.
        Cajas.Text = ""
        Vendedores.Text = ""
        Proveedor.Text = ""
        CargarGrafico()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        CargarGrafico()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Sel tells ItemSel which list to show; Salida and NroItem carry back whether an item was
        ' chosen and its number.
        Sel = 2
        ItemSel.ShowDialog()
        ' Disposing the default instance makes the next ShowDialog use a fresh form.
        ItemSel.Dispose()
        If Salida Then Vendedores.Text = NroItem
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        ' Same selection dialog as the seller button, using list 9 for suppliers.
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then Proveedor.Text = NroItem
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        'Asignamos los objetos PrintDocument1 del PrintDialog para decirle qué impresora
        'va ejecutar la impresión.
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True

        PrintDialog1.Document = ImprimirInforme
        ImprimirInforme.DefaultPageSettings.Landscape = False
        ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora

        'Mostramos el cuadro de dialogo
        PrintDialog1.PrinterSettings = ImprimirInforme.PrinterSettings

        Dim resultado As DialogResult = PrintDialog1.ShowDialog()

        'Si presionamos Aceptar:
        If resultado = DialogResult.OK Then
            ' Restarts the page layout so the first PrintPage event draws page 1.
            linea_actual = 0
            pagina = 1
            'Tomamos la impresora seleccionada
            ImprimirInforme.PrinterSettings = PrintDialog1.PrinterSettings
            copias = ImprimirInforme.PrinterSettings.Copies
            ' Captures the chart now because page 2 draws img.
            CopiarGrafico()
            'Imprimimos el informe
            ImprimirInforme.Print()
        End If
    End Sub

    Private Sub ImprimirInforme_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirInforme.PrintPage
        Dim fuente, fuente_titulo As Font
        'Tamaño y tipo de fuente

        fuente = New Font("arial", 10, FontStyle.Regular)
        fuente_titulo = New Font("arial", 12, FontStyle.Bold)
        Dim altolinea As Integer
        ' Line height for the body font in the printer's units; every row position is a multiple
        ' of it.
        altolinea = CInt(fuente.GetHeight(e.Graphics))

        If pagina = 1 Then
            If montos.Checked Then
                Cadena = "Montos de Compras"
            Else
                Cadena = "Cantidad de Compras"
            End If
            ' Uses a logo if an image file is selected and present, or if a text logo is set;
            ' otherwise the program name is printed as a heading.
            If (My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")) Or (Not My.Settings.SeleccionLogo And My.Settings.Logo <> "") Then

                If My.Settings.SeleccionLogo Then
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString() & "/ImagenLogo.tmp") Then
                        Dim NuevaImagen As Image
                        Dim x As Int32
                        Dim y As Int32
                        NuevaImagen = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                        y = 10
                        x = 10
                        ' DrawImage takes width and height here, so the logo is drawn 175 by 63 at
                        ' (10, 10).
                        e.Graphics.DrawImage(NuevaImagen, x, y, x + 165, y + 53)
                        NuevaImagen.Dispose()
                    End If
                Else
                    If (Not IsNothing(My.Settings.Logo) And My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo)) Then
                        Dim ImageBrush = New SolidBrush(My.Settings.ColorLogoFore)
                        e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, ImageBrush, 10, 10)
                        ImageBrush.Dispose()
                    End If
                End If
                ' Skips five lines so the text below clears the logo area.
                linea_actual += 5
            Else
                linea_actual += 1
                e.Graphics.DrawString(NOMBREPrograma, fuente_titulo, Brushes.Black, 5, altolinea * linea_actual)
                linea_actual += 1
                linea_actual += 1
            End If

            e.Graphics.DrawString(JRBtnNet20.Texto, fuente_titulo, Brushes.Black, 10, altolinea * linea_actual)
            linea_actual += 1
            linea_actual += 1
            e.Graphics.DrawString(Cadena, fuente_titulo, Brushes.Black, 10, altolinea * linea_actual)
            linea_actual += 1
            linea_actual += 1

            ' Each row is labelled by mode: month abbreviation for yearly, day number from 1 for
            ' monthly, hour from 0 with " hs" for daily, and rows are two lines apart.
            For I As Byte = 0 To CByte(Contador - 1)
                If anual.Checked Then
                    e.Graphics.DrawString(Meses(I), fuente_titulo, Brushes.Black, 10, altolinea * linea_actual)
                ElseIf mensual.Checked Then
                    e.Graphics.DrawString(CStr(I + 1), fuente_titulo, Brushes.Black, 10, altolinea * linea_actual)
                ElseIf diario.Checked Then
                    e.Graphics.DrawString(CStr(I) & " hs", fuente_titulo, Brushes.Black, 10, altolinea * linea_actual)
                End If
                If montos.Checked Then
                    ' Zero totals print blank; others use currency format with D appended to "C"
                    ' as the format string.
                    e.Graphics.DrawString(CStr(IIf(Totales(I) = 0, "", Format(Totales(I), "C" & D))), fuente, Brushes.Black, 100, altolinea * linea_actual)
                Else
                    e.Graphics.DrawString(CStr(IIf(Totales(I) = 0, "", Format(Totales(I), "#"))), fuente, Brushes.Black, 100, altolinea * linea_actual)
                End If
                linea_actual += 1
                linea_actual += 1
            Next
            ' Grand total of the printed rows; it prints "0" rather than blank when empty.
            Dim SumaDias As Double = 0
            For I As Byte = 0 To CByte(Contador - 1)
                SumaDias = SumaDias + Totales(I)
            Next
            e.Graphics.DrawString(" Total", fuente_titulo, Brushes.Red, 10, altolinea * linea_actual)
            If montos.Checked Then
                e.Graphics.DrawString(CStr(IIf(SumaDias = 0, "0", Format(SumaDias, "C" & D))), fuente, Brushes.Red, 100, altolinea * linea_actual)
            Else
                e.Graphics.DrawString(CStr(IIf(SumaDias = 0, "0", Format(SumaDias, "#"))), fuente, Brushes.Red, 100, altolinea * linea_actual)
            End If
        End If
        ' After page 1 the line counter restarts and a second page is requested.
        If pagina = 1 Then
            linea_actual = 0
            e.HasMorePages = True
        End If
        If pagina = 2 Then
            e.Graphics.DrawString(JRBtnNet20.Texto, fuente_titulo, Brushes.Black, 100, altolinea * linea_actual)
            linea_actual += 1
            linea_actual += 1
            ' The chart capture is scaled to 800 by 400 below the title.
            e.Graphics.DrawImage(img, 10, altolinea * linea_actual, 800, 400)
            e.HasMorePages = False
        End If
        ' After page 2, either another copy starts (pagina is set to 0 and the increment below
        ' makes it 1) or the copy count returns to 1. The preview repeats the two pages for each
        ' copy; a print starts with copias at Copies and leaves the copies to the printer.
        If pagina = 2 And copias < ImprimirInforme.PrinterSettings.Copies Then
            copias += 1
            linea_actual = 0
            pagina = 0
            e.HasMorePages = True
        ElseIf pagina = 2 Then
            e.HasMorePages = False
            linea_actual = 0
            copias = 1
            pagina = 0
        End If
        ' Moves page 1 to 2, or a pagina of 0 set above back to 1 for the next copy.
        pagina += 1
        fuente.Dispose()
        fuente_titulo.Dispose()
    End Sub

    ''' <summary>
    ''' Copies Chart1's on-screen pixels by adding the main form, this form and the chart positions
    ''' plus fixed offsets, with 20 more when maximized; the form must be visible and uncovered for
    ''' the capture to show the chart.
    ''' </summary>
    Sub CopiarGrafico()
        Dim gr As Graphics = CreateGraphics()
        Dim tamimage As Size = Chart1.Size
        Dim bmp As New Bitmap(tamimage.Width, tamimage.Height, gr)
        Dim grTemp As Graphics = Graphics.FromImage(bmp)
        grTemp.CopyFromScreen(Principal.Location.X + Location.X + Chart1.Location.X + 15, CInt(Principal.Location.Y + Location.Y + Chart1.Location.Y + 85 + IIf(Me.WindowState = FormWindowState.Maximized, 20, 0)), 0, 0, tamimage)
        grTemp.Dispose()
        gr.Dispose()
        ' Frees the previous capture before keeping the new one, so repeated prints do not hold
        ' older bitmaps.
        If img IsNot Nothing Then img.Dispose()
        img = bmp
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Try
            linea_actual = 0
            pagina = 1
            ' Redraws and recaptures first so the preview shows the current chart, not an older
            ' bitmap.
            CargarGrafico()
            CopiarGrafico()
            ImprimirInforme.DefaultPageSettings.Landscape = False
            ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirInforme
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            ' Any error while loading, capturing or previewing is shown to the user instead of
            ' ending the program.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        Verdetalle()
    End Sub
End Class
