''' <summary>
''' Displays a sales chart for a chosen cash register, seller, client and period, and prints it as a
''' report. On load the form fills the Cajas list from ConfiguracionCaja, adjusts the month picker
''' and calls CargarGrafico. The filter buttons change the filter texts and then call CargarGrafico
''' again. Printing from the print dialog or the preview first captures the chart into img.
''' ImprimirInforme_PrintPage then reads Contador, Totales and img, and uses the shared
''' linea_actual, pagina and copias fields to produce a two-page cycle: a table of values on page 1,
''' then the chart image on page 2.
''' </summary>
Public Class GraficoVentas
    ''' <summary>
    ''' The date is written into the SQL text, using Access #MM/dd/yyyy# literal syntax, when the
    ''' form instance is built, so it stays fixed for as long as that instance lives.
    ''' </summary>
    ReadOnly SumaTotalMesAdapter As New OleDb.OleDbDataAdapter("Select sum(Pagos.pago-Pagos.Vuelto) as Total from Pagos where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", dbConnection)
    ReadOnly SumaTotalComprasMesAdapter As New OleDb.OleDbDataAdapter("Select sum(PagosProveedores.pago-PagosProveedores.Vuelto) as Total from PagosProveedores where PagosProveedores.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", dbConnection)
    ReadOnly SumaTotalMesDataTable As New DataTable
    ReadOnly SumaTotalComprasMesDataTable As New DataTable
    Dim Dia1, Dia2 As Date
    ReadOnly ConfiguracionCajadbAdapter As New OleDb.OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    ReadOnly ConfiguracionCajadbDataset As New DataSet
    ReadOnly ConfiguracionCajadbDataTable As New DataTable
    ReadOnly ConfiguracionCajadbDataRow As DataRow
    ''' <summary>
    ''' Labels for index 0 to 11, used as row labels when the annual option is printed.
    ''' </summary>
    ReadOnly Meses() As String = New String() {"ENE", "FEB", "MAR", "ABR", "MAY", "JUN", "JUL", "AGO", "SEP", "OCT", "NOV", "DIC"}
    ''' <summary>
    ''' The number of period rows printed; the loops run from index 0 to Contador - 1 over Totales.
    ''' </summary>
    Dim Contador As Byte
    ''' <summary>
    ''' Upper bound 30 gives 31 slots (0 to 30), which covers up to 31 days, 24 hours or 12 months.
    ''' </summary>
    ReadOnly Totales(30) As Double
    ReadOnly TotalesVentas(30) As Double

    Private Sub GraficoVentas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clear first so the table holds only the rows from this fill.
        ConfiguracionCajadbDataTable.Clear()
        ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Blanked after binding, so no register is shown as selected when the form opens.
        Cajas.Text = ""
        ' Any day from 29 onward is moved to the 28th, a day every month has. For example, on the
        ' 31st the picker shows the 28th of the same month and year.
        If Now.Day > 28 Then
            Mes.Value = New DateTime(Now.Year, Now.Month, 28)

        End If
        CargarGrafico()
    End Sub

    Private Sub JrBtnNet21_Click(sender As Object, e As EventArgs)
        CargarGrafico()


    End Sub

    Private Sub Fecha_ValueChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub cantidad_CheckedChanged(sender As Object, e As EventArgs) Handles cantidad.CheckedChanged
    End Sub

    Private Sub montos_CheckedChanged(sender As Object, e As EventArgs) Handles montos.CheckedChanged
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub mensual_CheckedChanged(sender As Object, e As EventArgs) Handles mensual.CheckedChanged
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' All three filter texts are blanked before the chart is rebuilt.
        Cajas.Text = ""
        Vendedores.Text = ""
        Clientes.Text = ""

        CargarGrafico()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        CargarGrafico()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' The shared Sel is set before ItemSel is shown modally. After the dialog closes, Salida
        ' and NroItem carry its result.
        Sel = 2
        ItemSel.ShowDialog()
        ' After Dispose, the next use of the default ItemSel instance builds a new form.
        ItemSel.Dispose()
        If Salida Then
            Vendedores.Text = NroItem
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Works the same way as Button7, but with Sel = 4, and the result goes into Clientes.
        Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Clientes.Text = NroItem
        End If
    End Sub

    Private Sub JrBtnNet15_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Print state shared with ImprimirInforme_PrintPage: the current text row, the page within the
    ''' two-page cycle, and the copy count.
    ''' </summary>
    Dim linea_actual As Integer = 0
    Dim pagina As Integer = 1
    Dim copias As Integer = 1

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirInforme
        ImprimirInforme.DefaultPageSettings.Landscape = False
        ' The saved printer is preselected, and the dialog is then given these settings to start
        ' from.
        ImprimirInforme.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
        PrintDialog1.PrinterSettings = ImprimirInforme.PrinterSettings
        Dim DialogResult As DialogResult = PrintDialog1.ShowDialog

        If DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' These reset values make PrintPage start at page 1 with the first row.
            linea_actual = 0
            pagina = 1
            ' The settings chosen in the dialog carry the copies count, which the printer makes
            ' itself, so PrintPage prints the report once.
            ImprimirInforme.PrinterSettings = PrintDialog1.PrinterSettings
            ' With copias equal to Copies, the copy check at the end of PrintPage is false, so the
            ' cycle ends after page 2.
            copias = ImprimirInforme.PrinterSettings.Copies
            ' The chart is captured before Print, because page 2 draws img.
            copiarGrafico()
            ImprimirInforme.Print()
        End If


    End Sub
    Dim img As Bitmap
    ''' <summary>
    ''' Each call draws one page, chosen by pagina. Page 1 draws the header and the value table, and
    ''' page 2 draws the chart image. Each text row is drawn at y = LineHeight * linea_actual.
    ''' </summary>
    Private Sub ImprimirInforme_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirInforme.PrintPage
        Dim Fuente As New Font("arial", 10, FontStyle.Regular)
        Dim FuenteTitulo As New Font("arial", 12, FontStyle.Bold)
        Dim LineHeight As Integer = Fuente.GetHeight(e.Graphics) ' Altura (en puntos) de cada lìnea de TEXTO
        ' A statement that fails is skipped, and drawing continues with the next statement.
        On Error Resume Next
        If pagina = 1 Then
            If montos.Checked Then
                Cadena = "Montos de Ventas"
            ElseIf Ganacias.Checked Then
                Cadena = "Ganacias"
            Else
                Cadena = "Cantidad de Ventas"
            End If
            ' A logo is drawn when image mode is selected and the file exists, or when text mode
            ' is selected and Logo is not empty. Otherwise the program name is printed. The logo
            ' reserves 5 rows, and the name path uses 3.
            If (My.MySettings.Default.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")) Or (Not My.MySettings.Default.SeleccionLogo And (My.MySettings.Default.Logo <> "")) Then
                If My.MySettings.Default.SeleccionLogo Then
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                        Dim ImagenLogo As Image = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                        Dim Y As Integer = 10, X As Integer = 10
                        ' DrawImage takes width and height here, so the logo area is 175 by 63
                        ' starting at (10, 10).
                        e.Graphics.DrawImage(ImagenLogo, X, Y, X + 165, Y + 53)
                        ImagenLogo.Dispose()
                    End If
                Else
                    If Not IsNothing(My.MySettings.Default.Logo) And (My.MySettings.Default.Logo <> "") And Not IsNothing(My.MySettings.Default.FuenteLogo) Then
                        Dim PincelLogo As New SolidBrush(My.MySettings.Default.ColorLogoFore)
                        e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, PincelLogo, 10, 10)
                    End If
                End If
                linea_actual += 5
            Else
                linea_actual += 1
                e.Graphics.DrawString(NOMBREPrograma, FuenteTitulo, Brushes.Black, 5, LineHeight * linea_actual)
                linea_actual += 1
                linea_actual += 1
            End If
            e.Graphics.DrawString(JrBtnNet20.Texto, FuenteTitulo, Brushes.Black, 10, LineHeight * linea_actual)
            linea_actual += 1
            linea_actual += 1
            e.Graphics.DrawString(Cadena, FuenteTitulo, Brushes.Black, 10, LineHeight * linea_actual)
            linea_actual += 1
            linea_actual += 1

            ' One row per period, two text lines apart: a month abbreviation, a day number i + 1,
            ' or an hour i followed by "hs", chosen by the option button. The value is drawn at x
            ' = 100.
            For i As Byte = 0 To Contador - 1
                If anual.Checked = True Then
                    e.Graphics.DrawString(Meses(i), FuenteTitulo, Brushes.Black, 10, LineHeight * linea_actual)
                ElseIf mensual.Checked = True Then
                    e.Graphics.DrawString(i + 1, FuenteTitulo, Brushes.Black, 10, LineHeight * linea_actual)
                ElseIf diario.Checked = True Then
                    e.Graphics.DrawString(i & " hs", FuenteTitulo, Brushes.Black, 10, LineHeight * linea_actual)
                End If

                If montos.Checked Then
                    ' Zeros print as blank in currency mode. In count mode they print as "0",
                    ' because the "#" format alone would give an empty string for zero.
                    e.Graphics.DrawString(IIf(Totales(i) = 0, "", Format(Totales(i), "C" & D)), Fuente, Brushes.Black, 100, LineHeight * linea_actual)
                ElseIf cantidad.Checked Then
                    e.Graphics.DrawString(IIf(Totales(i) = 0, "0", Format(Totales(i), "#")), Fuente, Brushes.Black, 100, LineHeight * linea_actual)
                Else
                    e.Graphics.DrawString(IIf(Totales(i) = 0, "", Format(Totales(i), "C" & D)), Fuente, Brushes.Black, 100, LineHeight * linea_actual)
                End If
                linea_actual += 1
                linea_actual += 1
            Next
            ' The footer total is the sum of the same Contador entries shown in the rows above.
            Dim total As Double = 0
            For i As Byte = 0 To Contador - 1
                total += Totales(i)
            Next
            e.Graphics.DrawString(" Total", FuenteTitulo, Brushes.Red, 10, LineHeight * linea_actual)
            If cantidad.Checked Then
                e.Graphics.DrawString(IIf(total = 0, "0", Format(total, "#")), Fuente, Brushes.Red, 100, LineHeight * linea_actual)
            Else
                e.Graphics.DrawString(IIf(total = 0, "", Format(total, "C" & D)), Fuente, Brushes.Red, 100, LineHeight * linea_actual)
            End If
        End If
        If pagina = 1 Then
            ' Page 2 restarts its rows from the top.
            linea_actual = 0
            e.HasMorePages = True
        End If

        If pagina = 2 Then
            e.Graphics.DrawString(JrBtnNet20.Texto, FuenteTitulo, Brushes.Black, 100, LineHeight * linea_actual)
            linea_actual += 1
            linea_actual += 1
            ' The captured chart is scaled into an 800 by 400 area below the title.
            e.Graphics.DrawImage(img, 10, LineHeight * linea_actual, 800, 400)
            e.HasMorePages = False

        End If
        ' After page 2, the cycle repeats while copias is below Copies. Setting pagina to 0
        ' becomes 1 after the increment below. For example, with Copies = 2 and copias = 1, the
        ' output is pages 1, 2, 1, 2.
        If ((pagina = 2) And (copias < ImprimirInforme.PrinterSettings.Copies)) Then
            copias += 1
            linea_actual = 0
            pagina = 0
            e.HasMorePages = True
        ElseIf pagina = 2 Then
            e.HasMorePages = False
            ' Resetting the state here lets the next print or preview start clean.
            linea_actual = 0
            copias = 1
            pagina = 0
        End If
        pagina += 1
    End Sub

    ''' <summary>
    ''' Copies screen pixels, so the chart must be visible on screen. The source point adds the
    ''' Principal, form and chart locations plus fixed offsets, with 20 more when the form is
    ''' maximized.
    ''' </summary>
    Sub copiarGrafico()
        Dim g As Graphics = Me.CreateGraphics
        Dim TamanoImagen As Size = Me.Chart1.Size
        Dim imagen As New Bitmap(TamanoImagen.Width, TamanoImagen.Height, g)
        Dim bitmapGrafics As Graphics = Graphics.FromImage(imagen)
        bitmapGrafics.CopyFromScreen(Principal.Location.X + Location.X + Chart1.Location.X + 15, Principal.Location.Y + Location.Y + Chart1.Location.Y + 85 + IIf(Me.WindowState = FormWindowState.Maximized, 20, 0), 0, 0, TamanoImagen)
        bitmapGrafics.Dispose()
        g.Dispose()
        ' The previous capture is disposed before it is replaced.
        If img IsNot Nothing Then img.Dispose()
        img = imagen
    End Sub

    ''' <summary>
    ''' For the preview, the state is reset, the chart is rebuilt and captured, and PrintPage then
    ''' renders it into the preview dialog.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Try
            linea_actual = 0
            pagina = 1
            CargarGrafico()
            copiarGrafico()
            ImprimirInforme.DefaultPageSettings.Landscape = False
            ImprimirInforme.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
            PrintPreviewDialog1.Document = ImprimirInforme
            PrintPreviewDialog1.ShowDialog()
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub


    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        verdetalle()
    End Sub

    Private Sub JrBtnNet18_Click(sender As Object, e As EventArgs) Handles JrBtnNet18.Click

    End Sub
End Class
