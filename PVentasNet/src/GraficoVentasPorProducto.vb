''' <summary>
''' Shows a sales chart with filters and prints it as a two-page report. On load it fills the
''' section and cash-register combo boxes from the database, clears their text and calls
''' CargarGrafico, and the filter buttons set product, seller, register and section before calling
''' it again. Product and seller are chosen through the ItemSel dialog, which exchanges the shared
''' Sel, Salida, DescripcionItem and NroItem values. Printing and preview both reset linea_actual
''' and pagina and capture Chart1 from the screen into img with copiarGrafico.
''' ImprimirInforme_PrintPage then renders page 1 as a text table of the first Contador Totales or
''' Porciento values and page 2 as the captured image.
''' </summary>
Public Class GraficoVentasPorProducto
    ''' <summary>
    ''' The filter date is written into the SQL once, when the form instance is created, in the
    ''' month-first MM/dd/yyyy order that Access uses for date literals between # signs.
    ''' </summary>
    Dim SumaTotalMesAdapter As New OleDb.OleDbDataAdapter("Select sum(Pagos.pago-Pagos.Vuelto) as Total from Pagos where Pagos.Fecha >= #" + Now.ToString("MM/dd/yyyy") + "#", dbConnection)
    Dim SumaTotalMesDataTable As New DataTable
    Dim Dia1 As DateTime
    Dim Dia2 As DateTime
    Dim Hora1 As DateTime = "00:00:00"
    Dim Hora2 As DateTime = "23:59:59"

    ''' <summary>
    ''' Inner joins leave out any article without a matching rubro, marca, envase or unidad; &amp;
    ''' joins the numeric cantidadxunidad as text, while in Access the + parts make Descripcion2
    ''' Null when any of those text columns is Null.
    ''' </summary>
    Dim ArticulosdbAdapter As New OleDb.OleDbDataAdapter("select (rubros.rubro  + ' ' + marcas.marca + ' ' + Articulos.descripcion + ' ' + Envases.Envase + ' ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.*, Rubros.Rubro, Marcas.Marca, Envases.Envase, Unidades.Unidad from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro", dbConnection)
    Dim ArticulosdbDataset As New DataSet
    Dim ArticulosdbDatatable As New DataTable
    Dim ArticulosdbDataRow As DataRow

    Dim SeccionesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Dim SeccionesdbDataset As New DataSet
    Dim SeccionesdbDatatable As New DataTable
    Dim SeccionesdbDataRow As DataRow

    ''' <summary>
    ''' Same query as SeccionesdbAdapter but a separate table, so CargaCodSecciones can clear and
    ''' refill its lookup table without emptying the list bound to the Seccion combo.
    ''' </summary>
    Dim SelSeccionesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Dim SelSeccionesdbDataset As New DataSet
    Dim SelSeccionesdbDatatable As New DataTable
    Dim SelSeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Code of the section whose name matches Seccion.Text, set by CargaCodSecciones; empty when
    ''' the box is blank or no name matches.
    ''' </summary>
    Dim CodigoSeccion As String
    '-------------------------------------------------------------------------------
    Dim ConfiguracionCajadbAdapter As New OleDb.OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Dim ConfiguracionCajadbDataset As New DataSet
    Dim ConfiguracionCajadbDataTable As New DataTable
    Dim ConfiguracionCajadbDataRow As DataRow
    '-------------------------------------------------------------------------------
    Dim Meses() As String = {"ENE", "FEB", "MAR", "ABR", "MAY", "JUN", "JUL", "AGO", "SEP", "OCT", "NOV", "DIC"}
    ''' <summary>
    ''' Number of rows PrintPage prints from Totales and Porciento, indices 0 to Contador - 1.
    ''' </summary>
    Dim Contador As Byte
    ''' <summary>
    ''' Arrays of 31 slots, indices 0 to 30, enough for the days of a month, 24 hours or 12 months.
    ''' </summary>
    Dim Totales(30) As Double
    Dim TotalesPrecios(30) As Double
    Dim Porciento(30) As Double

    Private Sub GraficoVentasPorProducto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' FillSchema puts the schema in the dataset's own table, not in ArticulosdbDatatable, so
        ' CargaArticulos sets that table's primary key itself before searching.
        ArticulosdbAdapter.FillSchema(ArticulosdbDataset, SchemaType.Source, "Articulos")
        ArticulosdbAdapter.Fill(ArticulosdbDatatable)
        '-------------------------------------------------------------------------------
        'Para llenar el cbo de de Secciones
        SeccionesdbAdapter.FillSchema(SeccionesdbDataset, SchemaType.Source, "Secciones")
        SeccionesdbAdapter.Fill(SeccionesdbDatatable)
        Seccion.DataSource = SeccionesdbDatatable
        Seccion.DisplayMember = "Seccion"
        Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
        Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Cleared after binding so no section is preselected and the filter starts blank; Cajas
        ' gets the same treatment below.
        Seccion.Text = ""
        '-------------------------------------------------------------------------------
        'Para llenar el Cbo de Cajas
        ConfiguracionCajadbDataTable.Clear()
        ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Cajas.Text = ""

        ' Moves the picker back to the 28th when today is later in the month, so its day exists in
        ' every month the user may step to.
        If Now.Day > 28 Then
            Mes.Value = New DateTime(Now.Year, Now.Month, 28)
        End If

        CargarGrafico()

    End Sub

    Private Sub JrBtnNet21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CargarGrafico()
    End Sub

    Private Sub Fecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Sel tells the shared ItemSel dialog which list to serve; it is set before showing and
        ' put back to 0 afterwards, and Salida tells whether a choice was made.
        Sel = 1
        ItemSel.ShowDialog()
        ' Disposing after the modal dialog closes means the next reference to ItemSel works on a
        ' new instance with fresh state.
        ItemSel.Dispose()
        If Salida = True Then
            Producto.Text = DescripcionItem
            ' CargaArticulos looks the text up as a CodBarras key, so the value ItemSel leaves in
            ' DescripcionItem must be a barcode for the picture to load.
            CargaArticulos()
        End If
        Sel = 0
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CargarGrafico()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        'Limpiar Controles del Form
        Producto.Text = ""
        Vendedores.Text = ""
        Cajas.Text = ""
        Seccion.Text = ""
        ' Redraws with every filter blank.
        CargarGrafico()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirInforme
        'Configuración de Orientación de Impresora
        ImprimirInforme.DefaultPageSettings.Landscape = False
        ' Starts the dialog on the printer saved in the settings; the user may still switch before
        ' accepting.
        ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora
        PrintDialog1.PrinterSettings = ImprimirInforme.PrinterSettings

        Dim DialogButton As DialogResult = PrintDialog1.ShowDialog()

        If DialogButton = Windows.Forms.DialogResult.OK Then
            ' PrintPage places rows by these counters, so they go back to the first line of page 1
            ' before each job.
            linea_actual = 0
            pagina = 1
            ImprimirInforme.PrinterSettings = PrintDialog1.PrinterSettings
            copias = ImprimirInforme.PrinterSettings.Copies
            ' Page 2 draws img, so the chart is captured from the screen before Print starts
            ' requesting pages.
            copiarGrafico()
            ImprimirInforme.Print()
        End If

    End Sub

    Private Sub JrBtnNet15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Sel = 2 asks ItemSel for the seller list; on a choice the seller number, not a
        ' description, goes into Vendedores.
        Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Vendedores.Text = NroItem
        End If

    End Sub

    Sub CargaArticulos()

        Dim pk(1) As DataColumn
        ArticulosdbDatatable.Clear()
        ' Refilled on every lookup so Find sees rows added since the form loaded.
        ArticulosdbAdapter.Fill(ArticulosdbDatatable)
        pk(0) = ArticulosdbDatatable.Columns("CodBarras")
        ' CodBarras becomes the key so Rows.Find can match Producto.Text directly; Find gives
        ' Nothing when no barcode matches, which takes the Else branch.
        ArticulosdbDatatable.PrimaryKey = pk
        With ArticulosdbDatatable.Rows
            ArticulosdbDataRow = .Find(Producto.Text)
        End With
        If Not IsNothing(ArticulosdbDataRow) Then

            ' Both are cleared first, so when the image bytes cannot be turned into a picture the
            ' box stays empty instead of showing the previous article.
            ImagenPic.Image = Nothing
            DescripcionItem2 = ""
            With ArticulosdbDataRow
                ' From here a failing line is skipped, so an error in BytesAImagen, such as a row
                ' with no image, still lets the description be read on the next line.
                On Error Resume Next
                ImagenPic.Image = BytesAImagen(.Item("Imagen"))
                DescripcionItem2 = .Item("Descripcion2")
            End With
        Else
            ImagenPic.Image = Nothing
            DescripcionItem2 = ""
        End If

    End Sub

    Private Sub Producto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Producto.KeyDown
        If e.KeyCode = Keys.Enter Then
            CargaArticulos()
        End If
    End Sub

    Private Sub Producto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Producto.TextChanged

    End Sub

    Private Sub ImagenPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImagenPic.Click

    End Sub

    Private Sub ImagenPic_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImagenPic.MouseDown
        Dim button_pressed As Short
        ' MouseButtons.Left is &H100000, so a left click gives 1 and a right click gives 2.
        button_pressed = e.Button \ &H100000
        ' Only the left button opens the enlarged view; Zoom gets the same Image object and is
        ' disposed after closing.
        If button_pressed = 1 Then
            Zoom.Image1.Image = ImagenPic.Image
            Zoom.ShowDialog()
            Zoom.Dispose()
        End If
    End Sub

    'Carga codigos de Secciones
    Public Sub CargaCodSecciones()
        'si da error...salta a L0:
        On Error GoTo L0

        ' A blank section box clears the code without querying the database.
        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If

        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
        For c = 0 To SelSeccionesdbDatatable.Rows.Count - 1
            With SelSeccionesdbDatatable.Rows
                'con la descripcion
                If UCase(SelSeccionesdbDatatable.Rows(c).Item("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(c).Item("Codigo").ToString
                    Exit For
                Else
                    CodigoSeccion = ""
                End If
            End With
        Next c
        Exit Sub
' Any error in the lookup only shows its message; CodigoSeccion is left as it was at that point.
L0:     MsgBox(Err.Description)
    End Sub

    'Crear formato para imprimir datos
    Private linea_actual As Integer = 0
    ''' <summary>
    ''' pagina is 1 or 2 while pages are drawn; copias counts how many two-page sets this job has
    ''' produced.
    ''' </summary>
    Private pagina As Integer = 1
    Dim copias As Integer = 1

    Private Sub ImprimirInforme_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirInforme.PrintPage
        Dim f As New Font("arial", 10, FontStyle.Regular)
        Dim f2 As New Font("arial", 12, FontStyle.Bold)
        Dim altura As Integer

        altura = f.GetHeight(e.Graphics)

        If pagina = 1 Then
            ''Carga el Titulo del reporte
            If montos.Checked Then
                Cadena = "Montos de Ventas"

            ElseIf cantidad.Checked Then
                Cadena = "Cantidad de productos"

            ElseIf Ganancias.Checked Then
                Cadena = "Ganacias de productos"

            ElseIf Evolucion.Checked Then
                Cadena = "Evolución de Precios Medios de Venta de productos"

            ElseIf Porcentaje.Checked Then
                Cadena = "Evolución de Porcentajes de Precios de Venta de productos"

            End If

            ' And binds tighter than Or, so the test reads: (logo from file chosen and
            ' ImagenLogo.tmp exists) or (text logo chosen and Logo not empty); otherwise the
            ' program name is printed instead.
            If My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") = True Or My.Settings.SeleccionLogo = False And Not My.Settings.Logo = "" Then
                If My.Settings.SeleccionLogo = True Then
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") = True Then
                        'Para imprimir logo desde archivo
                        Dim Img As Image = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                        Dim alt As Int32 = 10
                        Dim anch As Int32 = 10
                        ' The last two arguments are width and height, so the logo fills a 175 by
                        ' 63 box at (10, 10).
                        e.Graphics.DrawImage(Img, anch, alt, anch + 165, alt + 53)
                        ' Disposing releases ImagenLogo.tmp, which Image.FromFile keeps open while
                        ' the image lives.
                        Img.Dispose()
                    End If
                Else
                    If Not IsNothing(My.Settings.Logo) And Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then
                        Dim b As Brush = New SolidBrush(My.Settings.ColorLogoFore)
                        ''Carga de logo como texto
                        e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, b, 10, 10)
                        b.Dispose()
                    End If
                End If
                linea_actual = linea_actual + 5
            Else
                linea_actual = linea_actual + 1
                e.Graphics.DrawString(NOMBREPrograma, f2, Brushes.Black, 5, altura * linea_actual)
                linea_actual = linea_actual + 1
                linea_actual = linea_actual + 1
            End If

            ' Needs at least one title on Chart1.
            e.Graphics.DrawString(Chart1.Titles(0).Text, f2, Brushes.Black, 10, altura * linea_actual)
            linea_actual = linea_actual + 1
            linea_actual = linea_actual + 1
            e.Graphics.DrawString(Cadena, f2, Brushes.Black, 10, altura * linea_actual)
            linea_actual = linea_actual + 1
            linea_actual = linea_actual + 1

            'FIN CARGA CON ENCABEZADO------------------------------------------------------

            'imprime los cuadros
            For i As Byte = 0 To Contador - 1
                ' Each period takes two lines; the label is the month abbreviation in annual mode,
                ' the day i + 1 in monthly mode and the hour i in daily mode.
                If anual.Checked = True Then
                    e.Graphics.DrawString(Meses(i), f2, Brushes.Black, 10, altura * linea_actual)
                ElseIf mensual.Checked = True Then
                    e.Graphics.DrawString(i + 1, f2, Brushes.Black, 10, altura * linea_actual)
                ElseIf diario.Checked = True Then
                    e.Graphics.DrawString(i & " hs", f2, Brushes.Black, 10, altura * linea_actual)
                End If
                If montos.Checked Or Ganancias.Checked Then
                    ' Zero totals print as blank cells.
                    e.Graphics.DrawString(IIf(Totales(i) = 0, "", Format(Totales(i), "C" & D)), f, Brushes.Black, 100, altura * linea_actual)
                ElseIf cantidad.Checked Then
                    e.Graphics.DrawString(IIf(Totales(i) = 0, "", Format(Totales(i), "#")), f, Brushes.Black, 100, altura * linea_actual)
                ElseIf Ganancias.Checked Then
                    e.Graphics.DrawString(IIf(Totales(i) = 0, "", Format(Totales(i), "C" & D)), f, Brushes.Black, 100, altura * linea_actual)
                ElseIf Evolucion.Checked Then
                    e.Graphics.DrawString(IIf(Totales(i) = 0, "", Format(Totales(i), "C" & D)), f, Brushes.Black, 100, altura * linea_actual)
                ElseIf Porcentaje.Checked Then
                    ' The % in the format multiplies by 100, so 0.125 prints as "% 12.50"; zero
                    ' prints "% 0.00".
                    e.Graphics.DrawString(IIf(Porciento(i) = 0, "% 0.00", Format(Porciento(i), "% 0.00")), f, Brushes.Black, 100, altura * linea_actual)
                End If
                linea_actual = linea_actual + 1
                linea_actual = linea_actual + 1
            Next

            ' The Evolucion view gets no total row; Porcentaje shows PorcientoFinal and the other
            ' views add the printed totals, so 100, 250 and 0 give 350.
            If Evolucion.Checked = False Then
                'IMPRIME TOTAL DE LA SUMA DE  LOS CUADROS------------------------------------------------------------------------
                Dim Precioacum As Double = 0
                If Porcentaje.Checked Then
                    Precioacum = PorcientoFinal
                Else
                    For i As Byte = 0 To Contador - 1

                        Precioacum = Precioacum + Totales(i)

                    Next
                End If
                e.Graphics.DrawString(" Total", f2, Brushes.Red, 10, altura * linea_actual)
                If cantidad.Checked Then
                    ' A zero total prints "0" or "0.00" rather than the blank used for zero rows.
                    e.Graphics.DrawString(IIf(Precioacum = 0, "0", Format(Precioacum, "#")), f, Brushes.Red, 100, altura * linea_actual)
                ElseIf montos.Checked Then
                    e.Graphics.DrawString(IIf(Precioacum = 0, "0.00", Format(Precioacum, "C" & D)), f, Brushes.Red, 100, altura * linea_actual)
                ElseIf Ganancias.Checked Then
                    e.Graphics.DrawString(IIf(Precioacum = 0, "0.00", Format(Precioacum, "C" & D)), f, Brushes.Red, 100, altura * linea_actual)
                ElseIf Evolucion.Checked Then
                    e.Graphics.DrawString(IIf(Precioacum = 0, "0.00", Format(Precioacum, "C" & D)), f, Brushes.Red, 100, altura * linea_actual)
                ElseIf Porcentaje.Checked Then
                    e.Graphics.DrawString(IIf(Precioacum = 0, "% 0.00", Format(Precioacum, "% 0.00")), f, Brushes.Red, 100, altura * linea_actual)
                End If

            End If
        End If

        If pagina = 1 Then
            linea_actual = 0
            ' After page 1, linea_actual goes back to 0 and page 2 is requested; pagina becomes 2
            ' at the end of this call.
            e.HasMorePages = True
        End If

        If pagina = 2 Then

            ' Page 2 shows the text of JrBtnNet20 above the chart image, scaled to 800 by 400 at x
            ' 10.
            e.Graphics.DrawString(JrBtnNet20.Texto, f2, Brushes.Black, 100, altura * linea_actual)
            linea_actual = linea_actual + 1
            linea_actual = linea_actual + 1

            e.Graphics.DrawImage(img, 10, altura * linea_actual, 800, 400)
            ' img must already be set by copiarGrafico; both print paths call it first.
            e.HasMorePages = False

        End If

        ' When more copies are wanted, pagina is set to 0 and then raised to 1 at the end, so the
        ' two-page set repeats inside one job. With Copies = 2 the preview shows 1, 2, 1, 2; a print
        ' starts with copias at Copies and leaves the copies to the printer.
        If pagina = 2 And copias < ImprimirInforme.PrinterSettings.Copies Then

            copias = copias + 1
            linea_actual = 0
            pagina = 0
            e.HasMorePages = True

        ElseIf pagina = 2 Then
            e.HasMorePages = False

            linea_actual = 0
            copias = 1
            pagina = 0
        End If

        ' Takes pagina from 1 to 2 after the first page and from 0 back to 1 after a finished set.
        pagina = pagina + 1
        f.Dispose()
        f2.Dispose()

    End Sub

    ''' <summary>
    ''' Chart capture drawn on page 2; kept until the next capture replaces it.
    ''' </summary>
    Dim img As Bitmap
    Sub copiarGrafico()

        Dim bm As Bitmap
        Dim g As Graphics

        ' The screen graphics only supplies the resolution for the new bitmap and is released at
        ' once.
        g = Me.CreateGraphics
        bm = New Bitmap(Chart1.Size.Width, Chart1.Size.Height, g)
        g.Dispose()
        Dim g2 As Graphics = Graphics.FromImage(bm)


        ' Copies screen pixels, not the chart's own drawing, so Chart1 must be visible and
        ' uncovered at this moment; the position adds the Principal, form and chart locations plus
        ' fixed offsets, with 20 more when this form is maximized.
        g2.CopyFromScreen(Principal.Location.X + Location.X + Chart1.Location.X + 15, Principal.Location.Y + Location.Y + Chart1.Location.Y + 85 + IIf(WindowState = FormWindowState.Maximized, 20, 0), 0, 0, New Size(Chart1.Size.Width, Chart1.Size.Height))
        g2.Dispose()
        ' The previous capture is disposed before being replaced.
        If img IsNot Nothing Then img.Dispose()
        img = bm

    End Sub

    ''' <summary>
    ''' Total shown on the last row of the Porcentaje report; read by PrintPage.
    ''' </summary>
    Dim PorcientoFinal As Double = 0
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Try


            ' Same counter reset as before printing, then the chart is redrawn and captured before
            ' the preview asks for pages; copias is not set here, so with Copies above 1 the
            ' preview repeats the two pages.
            linea_actual = 0
            pagina = 1
            CargarGrafico()
            copiarGrafico()

            ImprimirInforme.DefaultPageSettings.Landscape = False
            ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora

            PrintPreviewDialog1.Document = ImprimirInforme
            PrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            ' A failure in redrawing, capturing or previewing is shown as a message instead of
            ' leaving the handler.
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        verdetalle()
    End Sub
End Class
