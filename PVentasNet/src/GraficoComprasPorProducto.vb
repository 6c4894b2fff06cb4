' Shows a chart of purchases for a product and prints or previews it as a two-page report. On load
' the form fills the article, section and cash-register tables, binds the filter combos with empty
' text, and calls CargarGrafico. The product and seller filters are filled through the ItemSel
' dialog, and CargaArticulos looks up the chosen barcode to show its picture. For printing,
' copiarGrafico must run before Print or preview, because page two draws the captured bitmap held
' in img. ImprimirInforme_PrintPage reads the shared arrays Totales and Porciento, the count
' Contador and the counters linea_actual, pagina and copias.
Imports PVentasNet.InicioCarga
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class GraficoComprasPorProducto

    Private Dia1, Dia2 As Date
    ''' <summary>
    ''' Together with Hora2, spans a whole day from midnight to its last second.
    ''' </summary>
    Private Hora1 As Date = CDate("00:00:00")
    Private Hora2 As Date = CDate("23:59:59")
    ''' <summary>
    ''' The inner joins keep only articles whose rubro, marca, envase and unidad codes all match a
    ''' lookup row. Descripcion2 joins those texts with the quantity into one readable line, and
    ''' Access's &amp; turns the numeric quantity into text.
    ''' </summary>
    Dim ArticulosdbAdapter As New OleDbDataAdapter("select (rubros.rubro  + ' ' + marcas.marca + ' ' + Articulos.descripcion + ' ' + Envases.Envase + ' ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion2, Articulos.*, Rubros.Rubro, Marcas.Marca, Envases.Envase, Unidades.Unidad from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) order by rubros.rubro", dbConnection)
    ''' <summary>
    ''' FillSchema writes into this DataSet, while Fill loads the separate DataTable below, so
    ''' CargaArticulos sets that table's key itself.
    ''' </summary>
    Dim ArticulosdbDataset As New DataSet()
    Dim ArticulosdbDatatable As New DataTable()
    Dim ArticulosdbDataRow As DataRow

    Dim SeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Dim SeccionesdbDataset As New DataSet()
    Dim SeccionesdbDatatable As New DataTable()
    Dim SeccionesdbDataRow As DataRow
    ''' <summary>
    ''' A second adapter over Secciones lets CargaCodSecciones clear and refill its own table
    ''' without emptying the list bound to the Seccion combo.
    ''' </summary>
    Dim SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Dim SelSeccionesdbDataset As New DataSet()
    Dim SelSeccionesdbDatatable As New DataTable()
    Dim SelSeccionesdbDataRow As DataRow

    ''' <summary>
    ''' Holds the Codigo of the section whose name matches the Seccion text, or is empty when the
    ''' text is empty or nothing matches.
    ''' </summary>
    Dim CodigoSeccion As String

    Dim ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    Dim ConfiguracionCajadbDataset As New DataSet()
    Dim ConfiguracionCajadbDataTable As New DataTable()
    Dim ConfiguracionCajadbDataRow As DataRow

    ''' <summary>
    ''' The query text is built once, when the form is created, from the first day of that moment's month. Access date
    ''' literals between # signs are read month first, hence MM/dd/yyyy.
    ''' </summary>
    Dim SumaTotalMesAdapter As New OleDbDataAdapter("Select sum(PagosProveedores.pago-PagosProveedores.Vuelto) as Total from PagosProveedores where PagosProveedores.Fecha >= #" & New Date(Now.Year, Now.Month, 1).ToString("MM/dd/yyyy") & "#", dbConnection)
    Dim SumaTotalMesDataTable As New DataTable()

    ''' <summary>
    ''' Row labels for the yearly listing: index 0 is the first month, up to 11.
    ''' </summary>
    Dim Meses() As String = {"ENE", "FEB", "MAR", "ABR", "MAY", "JUN", "JUL", "AGO", "SEP", "OCT", "NOV", "DIC"}
    ''' <summary>
    ''' Number of entries that the printed listing walks through in Totales and Porciento.
    ''' </summary>
    Dim Contador As Byte

    ''' <summary>
    ''' Indices 0 to 30 give 31 slots: enough for hours 0–23, days printed as i+1 up to 31, or
    ''' months 0–11.
    ''' </summary>
    Dim Totales(30) As Double ' Array para guardar totales de Gráfico de torta y Línea de tendencia
    Dim Porciento(30) As Double ' Array para guardar Porcientos para gráfico de % de ventas para mensual, anual y diario
    '//Variables para Impresión de informe
    Private linea_actual As Integer = 0
    ''' <summary>
    ''' Page within one copy, 1 for the listing and 2 for the chart; it cycles back to 1 for each
    ''' further copy.
    ''' </summary>
    Private pagina As Integer = 1
    Private copias As Integer = 1
    Private img As Bitmap 'IMAGEN QUE DEBE IMPRIMIRSE juntamente con lo enlistado.
    Dim PorcientoFinal As Double = 0.0 'Porciento total en impresion

    Private Sub GraficoComprasPorProducto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ArticulosdbAdapter.FillSchema(ArticulosdbDataset, SchemaType.Source, "Articulos")
        ArticulosdbAdapter.Fill(ArticulosdbDatatable)
        '//---Carga Secciones-----------------
        SeccionesdbAdapter.FillSchema(SeccionesdbDataset, SchemaType.Source, "Secciones")
        SeccionesdbAdapter.Fill(SeccionesdbDatatable)
        Seccion.DataSource = SeccionesdbDatatable
        Seccion.DisplayMember = "Seccion"
        Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
        Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Seccion.Text = ""
        '// Carga Cajas
        ConfiguracionCajadbDataTable.Clear()
        ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Cajas.Text = ""
        '//Checkea si es fin de mes
        If Now.Day > 28 Then
            Mes.Value = New DateTime(Now.Year, Now.Month, 28)
        End If
        CargarGrafico()
    End Sub
    '//------Seleccion de Rango de Fecha-------
    Private Sub JrBtnNet21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CargarGrafico() 'Genera gráfico al presionar el botón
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

    ''' <summary>
    ''' Sel is set to 1 before the modal ItemSel opens and reset to 0 afterwards. When Salida is
    ''' True, DescripcionItem goes into Producto, and CargaArticulos then uses that text as the
    ''' CodBarras key.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Sel = 1
        ItemSel.ShowDialog()
        ' Disposing the default instance makes the next ShowDialog create a fresh form instead of
        ' reusing the closed one.
        ItemSel.Dispose()
        If Salida = True Then
            Producto.Text = DescripcionItem
            CargaArticulos()
        End If
        Sel = 0
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CargarGrafico()
    End Sub

    ''' <summary>
    ''' Clears all four filters and redraws, so the chart covers everything again.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Producto.Text = ""
        Vendedores.Text = ""
        Cajas.Text = ""
        Seccion.Text = ""
        CargarGrafico()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sets portrait mode and the saved printer before the dialog opens, so the dialog starts from
    ''' those settings.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click 'BOTON DE IMPRIMIR
        ''''''''--------Configuracion de página----------------'''''''''''''
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirInforme
        ImprimirInforme.DefaultPageSettings.Landscape = False
        ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora
        PrintDialog1.PrinterSettings = ImprimirInforme.PrinterSettings
        Dim DialogResultPrint As DialogResult = PrintDialog1.ShowDialog()
        If (DialogResultPrint = System.Windows.Forms.DialogResult.OK) Then
            '//variable linea_actual
            linea_actual = 0
            pagina = 1
            ImprimirInforme.PrinterSettings = PrintDialog1.PrinterSettings
            copias = ImprimirInforme.PrinterSettings.Copies
            ' The chart must be captured before Print, because page two draws img.
            copiarGrafico() 'Captura grafico para imprimir
            ImprimirInforme.Print()
        End If
    End Sub

    Private Sub JrBtnNet15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Sel is set to 2 before the dialog, and a confirmed choice puts NroItem into the Vendedores
    ''' filter.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Vendedores.Text = NroItem
        End If
    End Sub
    ''' <summary>
    ''' Refills the whole article table on every call, then makes CodBarras the primary key so
    ''' Rows.Find can look a row up by the barcode typed in Producto.
    ''' </summary>
    Sub CargaArticulos()
        ArticulosdbDatatable.Clear()
        ArticulosdbAdapter.Fill(ArticulosdbDatatable)
        Dim PrimaryKey(1) As DataColumn
        PrimaryKey(0) = ArticulosdbDatatable.Columns("CodBarras")
        ArticulosdbDatatable.PrimaryKey = PrimaryKey

        With ArticulosdbDatatable.Rows
            ' Find returns Nothing when no row has that barcode, which sends control to the Else
            ' branch that blanks the picture and description.
            ArticulosdbDataRow = .Find(Producto.Text)
        End With
        If IsNothing(ArticulosdbDataRow) = False Then
            ImagenPic.Image = Nothing
            DescripcionItem2 = ""
            With ArticulosdbDataRow
                ' With Resume Next, a null or unreadable Imagen leaves the picture empty and the
                ' description is still read.
                On Error Resume Next
                ImagenPic.Image = BytesAImagen(.Item("Imagen"))
                DescripcionItem2 = .Item("Descripcion2")
            End With
        Else
            ImagenPic.Image = Nothing
            DescripcionItem2 = ""
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter in Producto runs the same lookup as choosing an item from the dialog.
    ''' </summary>
    Private Sub Producto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Producto.KeyDown
        If e.KeyCode = Keys.Enter Then
            CargaArticulos()
        End If
    End Sub

    Private Sub ImagenPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImagenPic.Click
    End Sub

    Private Sub ImagenPic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImagenPic.MouseDown
        ' MouseButtons.Left is &H100000 and Right is &H200000, so integer division gives 1 only
        ' for the left button.
        Dim IntBtn As Short = e.Button \ &H100000
        If IntBtn = 1 Then
            ' The current picture is handed to Zoom's Image1 before the modal dialog opens, and
            ' the form is disposed after it closes.
            Zoom.Image1.Image = ImagenPic.Image 'Copiar imagen a la Imagen Precargada en Zoom
            Zoom.ShowDialog()
            Zoom.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' An empty Seccion text clears CodigoSeccion without a query. Otherwise the name is compared
    ''' without regard to case, each miss resets the code to empty, and the first match keeps its
    ''' Codigo and leaves the loop.
    ''' </summary>
    Sub CargaCodSecciones()
        On Error GoTo L0
        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If
        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
        Dim I As Long
        For I = 0 To SelSeccionesdbDatatable.Rows.Count - 1
            With SelSeccionesdbDatatable.Rows
                If UCase(SelSeccionesdbDatatable.Rows(I).Item("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(I).Item("Codigo").ToString
                    Exit For
                Else
                    CodigoSeccion = ""
                End If
            End With
        Next
        Exit Sub
L0:
        ' Any error while filling or reading the table is shown in a message box, and
        ' CodigoSeccion keeps whatever value it had.
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Copies screen pixels, not the control's own drawing. The source point adds the Principal
    ''' window, this form and the chart locations, plus fixed offsets, with 20 more pixels when the
    ''' form is maximized. Anything covering that screen area is captured too.
    ''' </summary>
    Public Sub copiarGrafico()
        Dim bm As Bitmap
        Dim tamaño As Size
        Dim g As Graphics = Me.CreateGraphics()
        tamaño = Me.Chart1.Size
        bm = New Bitmap(tamaño.Width, tamaño.Height, g)
        g.Dispose()
        Dim gr As Graphics = Graphics.FromImage(bm)
        gr.CopyFromScreen(Principal.Location.X + Me.Location.X + Me.Chart1.Location.X + 15, Principal.Location.Y + Me.Location.Y + Me.Chart1.Location.Y + 85 + IIf(Me.WindowState = System.Windows.Forms.FormWindowState.Maximized, 20, 0), 0, 0, tamaño)
        gr.Dispose()
        ' The previous capture is released before img points to the new bitmap.
        If img IsNot Nothing Then img.Dispose()
        Me.img = bm
    End Sub

    Private Sub ImprimirInforme_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirInforme.PrintPage
        Dim fuenteInformees As New Font("arial", 10, FontStyle.Regular)
        Dim fuenteTitulo As New Font("arial", 12, FontStyle.Bold)
        ' Despite its name, this is the font's line height in page units, and each row's Y is this
        ' value times linea_actual. For example, a height of 16 with linea_actual 4 draws at Y =
        ' 64.
        Dim lineasporhoja As Integer = fuenteInformees.GetHeight(e.Graphics)
        ' Page one holds the heading and the listing; the subtitle in Cadena follows the checked
        ' option among montos, cantidad, Evolucion and Porcentaje.
        If pagina = 1 Then 'Imprime la primer pagina, enlistada
            If montos.Checked = True Then
                Cadena = "Montos de Compras"
            ElseIf cantidad.Checked = True Then
                Cadena = "Cantidad de productos"
            ElseIf Evolucion.Checked = True Then
                Cadena = "Evolución Precios medios de Compras de Productos"
            ElseIf Porcentaje.Checked = True Then
                Cadena = "Evolución de Porcentajes de Precios de Compra de productos"
            End If
            '///IMPRIMIR LOGO--------------------------------------
            If (My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")) Or _
                (My.Settings.SeleccionLogo = False And My.Settings.Logo <> "") Then 'El logo supera el alto de los renglones de texto.
                Dim imagenNota As Image
                If My.Settings.SeleccionLogo = True Then
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") Then
                        imagenNota = Bitmap.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")
                        Dim y As Integer = 10
                        Dim x As Integer = 10
                        ' The last two arguments are width and height, so the image fills 175 by
                        ' 63 units starting at 10,10.
                        e.Graphics.DrawImage(imagenNota, x, y, x + 165, y + 53)
                        imagenNota.Dispose()
                    End If
                Else
                    If IsNothing(My.Settings.Logo) = False And My.Settings.Logo <> "" And IsNothing(My.Settings.FuenteLogo) = False Then
                        Dim drawBrushF As New SolidBrush(My.Settings.ColorLogoFore)
                        e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, drawBrushF, 10, 10)
                        drawBrushF.Dispose()
                    End If
                End If
                linea_actual += 5
            Else
                linea_actual += 1
                e.Graphics.DrawString(NOMBREPrograma, fuenteTitulo, Brushes.Black, 5, lineasporhoja * linea_actual)
                linea_actual += 1
                linea_actual += 1
            End If
            '---------------------------------------------------------
            '//Imprimir Titulo
            e.Graphics.DrawString(Chart1.Titles(0).Text, fuenteTitulo, Brushes.Black, 10, lineasporhoja * linea_actual)
            linea_actual += 1
            linea_actual += 1
            e.Graphics.DrawString(Cadena, fuenteTitulo, Brushes.Black, 10, lineasporhoja * linea_actual)
            linea_actual += 1
            ''' Real. listado
            linea_actual += 1
            ' Each entry is labelled by month name (anual), day number i+1 (mensual) or hour
            ' (diario). Its value goes at X = 100, and rows are two lines apart.
            For i As Byte = 0 To Contador - 1
                If anual.Checked = True Then
                    e.Graphics.DrawString(Meses(i), fuenteTitulo, Brushes.Black, 10, lineasporhoja * linea_actual)
                ElseIf mensual.Checked = True Then
                    e.Graphics.DrawString(i + 1, fuenteTitulo, Brushes.Black, 10, lineasporhoja * linea_actual)
                ElseIf diario.Checked = True Then
                    e.Graphics.DrawString(i & " hs", fuenteTitulo, Brushes.Black, 10, lineasporhoja * linea_actual)
                End If
                If montos.Checked = True Then
                    ' Zero amounts print as blank, while the percentage option below prints "%
                    ' 0.00" instead.
                    e.Graphics.DrawString(IIf(Totales(i) = 0, "", Format(Totales(i), "C" & D)), fuenteInformees, Brushes.Black, 100, lineasporhoja * linea_actual)
                ElseIf cantidad.Checked = True Then
                    e.Graphics.DrawString(IIf(Totales(i) = 0, "", Format(Totales(i), "#")), fuenteInformees, Brushes.Black, 100, lineasporhoja * linea_actual)
                ElseIf Evolucion.Checked = True Then
                    e.Graphics.DrawString(IIf(Totales(i) = 0, "", Format(Totales(i), "C" & D)), fuenteInformees, Brushes.Black, 100, lineasporhoja * linea_actual)
                ElseIf Porcentaje.Checked = True Then
                    e.Graphics.DrawString(IIf(Porciento(i) = 0, "% 0.00", Format(Porciento(i), "% 0.00")), fuenteInformees, Brushes.Black, 100, lineasporhoja * linea_actual)
                End If
                linea_actual += 1
                linea_actual += 1
            Next
            '//Totales
            If Evolucion.Checked = False Then 'No totaliza Evolución.
                Dim Total As Double = 0
                If Porcentaje.Checked = True Then
                    Total = PorcientoFinal
                Else
                    For i As Byte = 0 To Contador - 1
                        Total += Totales(i)
                    Next
                End If
                e.Graphics.DrawString(" Total", fuenteTitulo, Brushes.Red, 10, lineasporhoja * linea_actual)
                If cantidad.Checked = True Then
                    e.Graphics.DrawString(IIf(Total = 0, "0", Format(Total, "#")), fuenteInformees, Brushes.Red, 100, lineasporhoja * linea_actual)
                ElseIf montos.Checked = True Then
                    e.Graphics.DrawString(IIf(Total = 0, "0.00", Format(Total, "C" & D)), fuenteInformees, Brushes.Red, 100, lineasporhoja * linea_actual)
                ElseIf Evolucion.Checked = True Then
                    e.Graphics.DrawString(IIf(Total = 0, "0.00", Format(Total, "C" & D)), fuenteInformees, Brushes.Red, 100, lineasporhoja * linea_actual)
                ElseIf Porcentaje.Checked = True Then
                    e.Graphics.DrawString(IIf(Total = 0, "% 0.00", Format(Total, "% 0.00")), fuenteInformees, Brushes.Red, 100, lineasporhoja * linea_actual)
                End If
            End If
        End If
        ' Once page one is done, the line counter restarts and a second page is requested.
        If pagina = 1 Then linea_actual = 0 : e.HasMorePages = True
        If pagina = 2 Then
            e.Graphics.DrawString(JRBtnNet20.Texto, fuenteTitulo, Brushes.Black, (100), lineasporhoja * linea_actual)
            linea_actual += 1
            linea_actual += 1
            ' The captured chart is stretched to 800 by 400 units below the heading, whatever size
            ' it was captured at.
            e.Graphics.DrawImage(img, 10, lineasporhoja * linea_actual, 800, 400)
            e.HasMorePages = False
        End If
        ' While copias is below the copy count, pagina drops to 0 so the increment below brings it
        ' back to 1 and the listing repeats. For example, with copias 1 and Copies 2, the first
        ' pair raises copias to 2, and the second pair ends the job and resets copias to 1.
        If pagina = 2 And copias < ImprimirInforme.PrinterSettings.Copies Then
            copias += 1 : linea_actual = 0 : pagina = 0 : e.HasMorePages = True
        ElseIf pagina = 2 Then
            e.HasMorePages = False : linea_actual = 0 : copias = 1 : pagina = 0
        End If
        pagina = pagina + 1
        fuenteInformees.Dispose()
        fuenteTitulo.Dispose()
    End Sub

    ''' <summary>
    ''' The preview redraws the chart and captures it right away, so page two matches what is on
    ''' screen. Any error is shown in a message box instead of being thrown.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            linea_actual = 0
            pagina = 1
            CargarGrafico()
            copiarGrafico()
            ImprimirInforme.DefaultPageSettings.Landscape = False
            ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirInforme
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to verdetalle.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        verdetalle()
    End Sub
End Class
