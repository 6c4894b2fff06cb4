' Prints a stock-count report of the rows in DataGrid1, and also provides a supplier-balance
' lookup and a section-code lookup. The buttons take the printer and portrait orientation from
' settings, reset counters, and then either preview or print through the print dialog. The print
' system calls the ImprimirFormulario PrintPage handler once per page, and the handler keeps its
' place between calls in the shared fields linea, SubTotal, nroPagina and copias. Each page
' redraws the header and prints rows until the page fills. The page with the last row adds the
' valued total and, when a supplier is entered, its balance from SaldoProveedor. After the last
' row, one more full pass is printed as a copy while copias is below 1.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class ActualizarStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the value in column index 10 of the supplier row whose Codigo equals CodProveedor,
    ''' after reloading ProveedoresdbDatatable from its adapter. A missing row and a DBNull value
    ''' both give 0; a missing row gives 0 because the function's implicit return value starts at 0.
    ''' An error is shown in a message box and the function returns 0.
    ''' </summary>
    Public Function SaldoProveedor(ByVal CodProveedor As Integer) As Decimal
        Try
            'Stock-Saldo Proveedor 
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)


            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)

            'le indico la clave principal de la tabla
            Dim PrimaryKeyColumns(1) As DataColumn
            ' Rows.Find needs a primary key, so Codigo is set as the key on every call before
            ' searching, and Find matches CodProveedor against that column.
            PrimaryKeyColumns(0) = ProveedoresdbDatatable.Columns("Codigo")
            ProveedoresdbDatatable.PrimaryKey = PrimaryKeyColumns

            'ahora si puedo buscar en funcion de PrimaryKey
            With ProveedoresdbDatatable.Rows
                ' The match, or Nothing, is stored in the form-level ProveedoresdbDataRow, so that
                ' field holds the row from the most recent lookup.
                ProveedoresdbDataRow = .Find(CodProveedor)
            End With

            'si encontró el proveedor que se buscaba
            If Not IsNothing(ProveedoresdbDataRow) Then
                With ProveedoresdbDataRow
                    If Not IsDBNull(.Item(10)) Then
                        SaldoProveedor = .Item(10)
                    Else
                        SaldoProveedor = 0
                    End If
                End With
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints the ImprimirArticulos document through the print dialog, in portrait, with the
    ''' printer saved in My.Settings.Impresora preselected.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirArticulos
        ImprimirArticulos.DefaultPageSettings.Landscape = False
        ImprimirArticulos.PrinterSettings.PrinterName = My.Settings.Impresora

        ' Handing the document's settings to the dialog makes it open on the saved printer; after
        ' OK, the user's choice is copied back to the document.
        PrintDialog1.PrinterSettings = ImprimirArticulos.PrinterSettings

        Dim result As DialogResult = PrintDialog1.ShowDialog()

        If (result = DialogResult.OK) Then
            ' Counters are reset only when the user confirms; cancelling prints nothing and leaves
            ' them unchanged.
            linea_actual = 0 : linea_producto = 0 : nroPagina = 1
            ImprimirArticulos.PrinterSettings = PrintDialog1.PrinterSettings

            ImprimirArticulos.Print()
        End If
    End Sub

    ''' <summary>
    ''' Re-runs vali.ValidaDb on every keystroke and keeps the result in Res, so Res reflects
    ''' whichever of SumaResta or Valor changed last.
    ''' </summary>
    Private Sub SumaResta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SumaResta.TextChanged
        Res = vali.ValidaDb(SumaResta)
    End Sub

    Private Sub Valor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Valor.TextChanged
        Res = vali.ValidaDb(Valor)
    End Sub

    ''' <summary>
    ''' Sets CodigoSeccion to the Codigo of the section whose name matches Seccion.Text, ignoring
    ''' case, after reloading SelSeccionesdbDatatable. For example, typing "bebidas" matches a row
    ''' named "BEBIDAS" and copies that row's Codigo as text. An empty Seccion clears CodigoSeccion
    ''' without querying the table.
    ''' </summary>
    Sub CargaCodSecciones()
        Try
            If Seccion.Text = "" Then
                CodigoSeccion = ""
                Exit Sub
            End If
            SelSeccionesdbDatatable.Clear()
            SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)
            Dim Codigo As Long
            Dim i As Long = 0
            ' A non-matching row sets CodigoSeccion to "" and a match exits the loop, so the
            ' result is the first match, or "" when nothing matches. If the table has no rows, the
            ' loop never runs and CodigoSeccion keeps its previous value.
            For Codigo = i To SelSeccionesdbDatatable.Rows.Count - 1
                With SelSeccionesdbDatatable.Rows
                    If UCase(SelSeccionesdbDatatable.Rows(Codigo).Item("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                        CodigoSeccion = SelSeccionesdbDatatable.Rows(Codigo).Item("Codigo").ToString
                        Exit For
                    Else
                        CodigoSeccion = ""
                    End If
                End With

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Previews ImprimirArticulos in portrait on the saved printer; with no dialog in the way, the
    ''' counters are reset before every preview.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            linea_actual = 0 : linea_producto = 0
            nroPagina = 1
            ImprimirArticulos.DefaultPageSettings.Landscape = False
            ImprimirArticulos.PrinterSettings.PrinterName = My.Settings.Impresora

            PrintPreviewDialog1.Document = ImprimirArticulos
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes DataGrid1 to InicioCarga.GenerarExcel for the export.
    ''' </summary>
    Private Sub ExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcel.Click
        InicioCarga.GenerarExcel(Me.DataGrid1)
    End Sub

    ''' <summary>
    ''' Draws one page of the stock-count report; the print system calls it again for as long as
    ''' HasMorePages is True. Between calls, the grid position lives in the shared field linea, the
    ''' running valued total in SubTotal, and the page and copy numbers in nroPagina and copias.
    ''' Fonts are created on each call and disposed in Finally, which also runs on every Exit Sub.
    ''' </summary>
    Private Sub ImprimirFormulario_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirFormulario.PrintPage
        Dim sw As Integer
        Dim alto, lineasxpaginaMax As Integer
        Dim vertical As Integer
        Dim fuente11 As System.Drawing.Font
        Dim fuente7 As System.Drawing.Font
        Dim fuenteMedia As System.Drawing.Font
        Dim fuenteNormal As System.Drawing.Font
        Dim fuenteHojaTitulo As System.Drawing.Font
        Dim fuenteHoja As System.Drawing.SolidBrush
        Dim fuenteHojaDesc As System.Drawing.Font

        Dim altoTuilo As Single
        Dim altoTuilo_aux As Single
        Dim altoHoja As Single
        Dim altoRenglon As Integer

        Dim auxTotal As Single
        Dim cliente As String
        Dim TamFuente As Integer
        Dim YH As Integer
        Dim cent As Integer
        Dim MCBase, MCTotal As Integer
        Dim fila As Long
        Dim SeguirImprim As Boolean


        Dim margins As Rectangle = e.MarginBounds
        altoTuilo = margins.Top
        margins = e.MarginBounds
        altoTuilo_aux = margins.Left
        Dim lineasxhoja As Integer
        Dim stock As Single
        cliente = ""


        margins = e.MarginBounds
        altoRenglon = margins.Top


        ' sw is local and starts at 0 here, so the header block below runs on every page; inside
        ' the row loop, sw then counts the rows printed on this page.
        sw = 0
        SeguirImprim = False

        Dim CantLineas As Integer
        Dim partesHoja As Integer
        CantLineas = 0
        partesHoja = 1
        lineasxhoja = 0
        ' The configured size is rounded to whole points because TamFuente is an Integer; it sets
        ' both the row font and the half-sheet limit.
        TamFuente = My.Settings.TamañoFuente.SizeInPoints
        CantLineas = DataGrid1.RowCount
        lineasxpaginaMax = 15

        ' lineasxhoja caps the rows per page, and lineasxpaginaMax is the margin subtracted from
        ' the page height. Half sheet applies only to a short grid: at 8 points the limit is 20 -
        ' 8 = 12 rows, so 10 rows print 9 per half page while 13 rows fall back to 30 per full
        ' page.
        If My.Settings.Apaisada Then
            lineasxhoja = 18
            lineasxpaginaMax = 50
        Else
            If My.Settings.MediaHoja Then
                If CantLineas <= 20 - TamFuente Then
                    partesHoja = 2
                    lineasxhoja = 9
                    lineasxpaginaMax = 15
                Else
                    lineasxhoja = 30
                    lineasxpaginaMax = 50
                End If
            Else
                lineasxhoja = 30
                lineasxpaginaMax = 50
            End If
        End If

        Dim ancho_maximo As Integer
        Dim separador_hoja As Integer
        ' Every box width and right-hand column position is derived from ancho_maximo, the full
        ' page width less 15.
        ancho_maximo = e.PageSettings.Bounds.Width - 15
        ' Page height split by partesHoja, minus a margin. For example a 1100 high page gives
        ' 1100 - 50 = 1050, and on half sheet 1100 / 2 - 15 = 535.
        separador_hoja = e.PageSettings.Bounds.Height / partesHoja - lineasxpaginaMax

        fuenteHojaTitulo = New System.Drawing.Font("arial", 10, FontStyle.Bold)
        fuenteHoja = New System.Drawing.SolidBrush(System.Drawing.Color.Black)

        fuenteHojaDesc = New System.Drawing.Font("arial", 7, FontStyle.Regular)
        fuente7 = New System.Drawing.Font("arial", TamFuente, FontStyle.Regular)
        fuenteMedia = New System.Drawing.Font("arial", 9, FontStyle.Bold)
        fuenteNormal = New System.Drawing.Font("arial", 10, FontStyle.Regular)
        fuente11 = New System.Drawing.Font("arial", 20, FontStyle.Bold)

        alto = fuenteHojaTitulo.GetHeight(e.Graphics)
        vertical = fuente7.GetHeight(e.Graphics)
        Dim Formato As StringFormat = New StringFormat()
        ' stock holds the row font's height, not a quantity; it is the vertical step and the box
        ' height for each product row.
        stock = fuente7.GetHeight(e.Graphics)
        ' altoHoja, the height of the 9 point bold font, is the step between header lines.
        altoHoja = fuenteMedia.GetHeight(e.Graphics)

        MCBase = My.Settings.MC
        YH = fuente7.SizeInPoints / 2
        MCTotal = MCBase * YH
        cent = ancho_maximo / 2

        Try
            If sw = 0 Then
                'Imprimimos los datos del Comercio
                Dim imgLogo As Image = Nothing
                ' When SeleccionLogo is on, the logo is ImagenLogo.tmp beside the executable. If
                ' that file is missing, no logo is drawn, because the ElseIf only handles
                ' SeleccionLogo being off.
                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    imgLogo = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(imgLogo) Then
                        e.Graphics.DrawImage(imgLogo, cent - 150, 50, 300, 100)
                        '******Marca de Agua******
                        If My.Settings.MarcadeAgua Then
                            Dim imageAttributes As System.Drawing.Imaging.ImageAttributes = New System.Drawing.Imaging.ImageAttributes
                            Dim colorMatrixElements As Single()()
                            ' The matrix keeps the colour channels, halves alpha and adds 0.5 to
                            ' red, green and blue, so the watermark copy is drawn semi-transparent
                            ' and lightened.
                            colorMatrixElements = { _
                                New Single() {1, 0, 0, 0, 0}, _
                                New Single() {0, 1, 0, 0, 0}, _
                                New Single() {0, 0, 1, 0, 0}, _
                                New Single() {0, 0, 0, 0.5, 0}, _
                                New Single() {0.5, 0.5, 0.5, 0, 0}}

                            Dim colorMatrix As New System.Drawing.Imaging.ColorMatrix(colorMatrixElements)
                            imageAttributes.SetColorMatrix(colorMatrix, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Default)
                            Dim imageWidth As Integer = imgLogo.Width
                            Dim imageHeight As Integer = imgLogo.Height
                            ' The watermark spans from one sixth of the page height plus 150 down
                            ' to 100 above separador_hoja, starting 40 from the left edge and 75
                            ' narrower than ancho_maximo.
                            Dim Alto_marca_agua As Integer = e.PageBounds.Height / 6
                            e.Graphics.DrawImage(imgLogo, New Rectangle(40, Alto_marca_agua + 150, (ancho_maximo - 75), (separador_hoja - Alto_marca_agua - 250)), 0, 0, imageWidth, imageHeight, GraphicsUnit.Pixel, imageAttributes)

                        End If
                        '******Marca de agua******

                        imgLogo.Dispose()
                    End If
                ElseIf My.Settings.SeleccionLogo = False Then 'No se usar archivo imagen, utilizo el logo ingresado manualmente
                    Dim ImagenSolida As Brush

                    ' Without a logo file, the text in My.Settings.Logo is drawn in its configured
                    ' font and colour when both are set; otherwise the program name is drawn.
                    ' Centring is approximated as half the character count times the point size,
                    ' so longer strings start further left of cent.
                    If Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then
                        ImagenSolida = New System.Drawing.SolidBrush(My.Settings.ColorLogoFore)
                        e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, ImagenSolida, cent - (My.Settings.Logo.Length / 2 * My.Settings.FuenteLogo.SizeInPoints), 80)

                    Else
                        e.Graphics.DrawString(NOMBREPrograma, fuenteHojaTitulo, fuenteHoja, cent - ((NOMBREPrograma.Length / 2) * fuenteHojaTitulo.SizeInPoints), 100)
                        altoRenglon = altoRenglon + stock
                    End If
                End If

                Dim title As String
                title = "Recuento de Stock"
                ' The title width is estimated as characters times size times 3/8: "Recuento de
                ' Stock" has 17 characters at 20 points, giving 127.5, so the title starts 127.5
                ' left of the page centre at y 250.
                auxTotal = title.Length * fuente11.Size * 3 / 8
                e.Graphics.DrawString(title, fuente11, System.Drawing.Brushes.Black, ((ancho_maximo / 2) - auxTotal), 250)
                Dim rs As String = ""
                Dim dir As String = ""
                Dim loc As String = ""
                Dim prov As String = ""
                Dim codpostal As String = ""
                Dim telef As String = ""
                Dim condIva As String = ""
                Dim cuit As String = ""
                Dim ingbrutos As String = ""
                Dim email As String = ""
                Dim fax As String = ""
                Dim fechactacte As String = ""
                Dim cond_iva As String = ""
                Dim iva_factura As String = ""

                BuscarConfiguracionComercio(rs, dir, loc, prov, codpostal, telef, condIva, cuit, ingbrutos, email, fax, fechactacte, cond_iva, iva_factura)
                ' The header uses fixed vertical positions: the right-hand column steps down from
                ' 40, the trader block starts at 60, the supplier data at 175 and the column
                ' titles at 290.
                altoRenglon = 40
                If My.Settings.MatrizPuntosInforme = False Then
                    e.Graphics.DrawRectangle(Pens.Black, cent - 15, 20, 25, 25)
                End If
                Dim TipoDoc As Byte = TipoDocImpreso
                DocumentosCajadbDataTable2.Clear()
                DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataTable2)
                ' The letter in the small top box is TipoFactura from the DocumentosCaja row whose
                ' Codigo equals TipoDocImpreso. A failed conversion is swallowed and leaves the
                ' letter as Nothing.
                DocRows = DocumentosCajadbDataTable2.Select("Codigo =" & TipoDoc)
                Dim TipoFactura As Char = Nothing
                If DocRows.Length > 0 Then
                    Try
                        TipoFactura = CType(DocRows(0).Item("TipoFactura"), Char)
                    Catch
                    End Try
                Else
                    TipoFactura = Nothing
                End If
                e.Graphics.DrawString(TipoFactura, fuenteHojaTitulo, System.Drawing.Brushes.Black, cent - 10, altoRenglon - 15)

                ' From here on, cent is reused as the x position of the right-hand column, 260 in
                ' from ancho_maximo, and no longer marks the centre.
                cent = ancho_maximo - 260

                altoRenglon = altoRenglon + altoHoja
                e.Graphics.DrawString("Caja Nº " & NroCaja & " Nro. Empleado: " & NroCodVendedor, fuenteNormal, fuenteHoja, cent, altoRenglon)

                altoRenglon = altoRenglon + altoHoja
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), fuenteNormal, fuenteHoja, cent, altoRenglon)

                altoRenglon = altoRenglon + altoHoja
                e.Graphics.DrawString("Nro CUIT:" & cuit, fuenteMedia, System.Drawing.Brushes.Black, cent, altoRenglon)

                altoRenglon = altoRenglon + altoHoja
                e.Graphics.DrawString("Ing. Brutos:" & ingbrutos, fuenteMedia, System.Drawing.Brushes.Black, cent, altoRenglon)

                altoRenglon = altoRenglon + altoHoja
                e.Graphics.DrawString("Cond. IVA:" & condIva & " " & cond_iva, fuenteMedia, System.Drawing.Brushes.Black, cent, altoRenglon)

                altoRenglon = altoRenglon + altoHoja
                ' copias prints as the copy number, so the repeat pass shows a value one higher
                ' than the first pass.
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, fuenteMedia, System.Drawing.Brushes.Black, cent, altoRenglon)

                altoRenglon = 60

                e.Graphics.DrawString(rs, fuenteMedia, System.Drawing.Brushes.Black, 35, altoRenglon)

                altoRenglon = altoRenglon + altoHoja
                e.Graphics.DrawString(dir, fuenteMedia, System.Drawing.Brushes.Black, 35, altoRenglon)
                altoRenglon = altoRenglon + altoHoja
                e.Graphics.DrawString("(" & codpostal & ") " & loc & " " & prov, fuenteMedia, System.Drawing.Brushes.Black, 35, altoRenglon)
                altoRenglon = altoRenglon + altoHoja
                e.Graphics.DrawString("Tél: " & telef, fuenteMedia, System.Drawing.Brushes.Black, 35, altoRenglon)
                altoRenglon = altoRenglon + altoHoja
                e.Graphics.DrawString("Email: " & email, fuenteMedia, System.Drawing.Brushes.Black, 35, altoRenglon)

                ' Boxes and bands are drawn only when MatrizPuntosInforme is off. The bands at
                ' separador_hoja - 70, - 50 and - 30 frame the total, the continuation note and
                ' the supplier balance.
                If My.Settings.MatrizPuntosInforme = False Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, ancho_maximo - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, ancho_maximo - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, ancho_maximo - 40, 60)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, ancho_maximo - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, ancho_maximo - 40, 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, separador_hoja - 70, ancho_maximo - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, separador_hoja - 70, ancho_maximo - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, separador_hoja - 50, ancho_maximo - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, separador_hoja - 30, ancho_maximo - 40, 20)
                End If

                Dim proveedor_nombre As String = ""
                Dim dom As String = ""
                Dim b_im_l As String = ""
                Dim Iva As String = ""
                Dim cond_iva_prov As String = ""
                Dim prov_localidad As String = ""
                Dim prov_provincia As String = ""
                Dim porc_ip As String = ""
                Dim iva_condicion As String = ""
                Dim codpostal_prov As String = ""
                ' The supplier block prints only when Proveedor has text; Val of that text becomes
                ' the supplier code passed to BuscarProveedor.
                If Not Proveedor.Text = "" Then
                    BuscarProveedor(CInt(Val(Proveedor.Text)), proveedor_nombre, dom, loc, prov, telef, b_im_l, Iva, email, cond_iva_prov, prov_localidad, prov_provincia, porc_ip, iva_condicion, iva_factura)
                    altoRenglon = 175
                    e.Graphics.DrawString("Proveedor: " & Proveedor.Text & " " & proveedor_nombre, fuenteNormal, fuenteHoja, 35, altoRenglon)
                    altoRenglon = altoRenglon + altoHoja
                    e.Graphics.DrawString(My.Settings.IT & ": " & Iva & "  Cond. " & My.Settings.IVA & ": " & iva_factura & " " & iva_condicion, fuenteNormal, fuenteHoja, 35, altoRenglon)
                    altoRenglon = altoRenglon + altoHoja
                    e.Graphics.DrawString("Domicilio: " & dom & "  Localidad: " & loc & " Provincia: " & prov, fuenteNormal, fuenteHoja, 35, altoRenglon)
                    altoRenglon = altoRenglon + altoHoja
                    altoRenglon = altoRenglon + altoHoja
                    altoRenglon = altoRenglon + altoHoja
                End If
                altoRenglon = 175 + (5 * altoHoja)
                e.Graphics.DrawString("www.pos-software.example", fuenteHojaDesc, fuenteHoja, ancho_maximo - 150, separador_hoja - 10)

                ' cent becomes the left offset for the product columns. Titles and rows share the
                ' x positions 20, 400, 540 and 650, so each value lines up under its heading.
                cent = 30
                altoRenglon = 290
                e.Graphics.DrawString("Descripción", fuenteHojaTitulo, Brushes.Black, -10 + cent, altoRenglon)
                e.Graphics.DrawString("código", fuenteHojaTitulo, Brushes.Black, 370 + cent, altoRenglon)
                e.Graphics.DrawString("Stock", fuenteHojaTitulo, Brushes.Black, 510 + cent, altoRenglon)
                e.Graphics.DrawString("Recuento Stock", fuenteHojaTitulo, Brushes.Black, 620 + cent, altoRenglon)
            End If
            'imprimimos el encabezado de la tabla de productos
            altoRenglon = 320
            ' SubTotal is reset only when starting from row 0, so continuation pages keep adding
            ' to it and each copy starts a fresh total.
            If linea = 0 Then SubTotal = 0
            ' Resumes at the first row not yet printed, which linea carries from the previous
            ' call.
            For fila = linea To CantLineas - 1

                If Not My.Settings.MatrizPuntosInforme Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, altoRenglon, ancho_maximo - 40, Math.Round(CDec(stock), 0))
                End If
                ' The description is lower-cased and cut to 42 characters and the barcode to 15 so
                ' each fits its column; nothing is printed under Recuento Stock.
                e.Graphics.DrawString(Mid(DataGrid1.Rows.Item(fila).Cells("Descripcion").Value.ToString.ToLower, 1, 42), fuente7, Brushes.Black, -10 + cent, altoRenglon)

                e.Graphics.DrawString(Mid(DataGrid1.Rows.Item(fila).Cells("codbarras").Value.ToString, 1, 15), fuente7, Brushes.Black, 370 + cent, altoRenglon)

                e.Graphics.DrawString(Format(DataGrid1.Rows.Item(fila).Cells("Stock").Value, "0.#"), fuente7, Brushes.Black, 510 + cent, altoRenglon)

                ' Valorizacion is added for every printed row on every page, so the final total
                ' covers the whole grid.
                SubTotal = SubTotal + DataGrid1.Rows.Item(fila).Cells("Valorizacion").Value

                linea = linea + 1

                sw = sw + 1
                altoRenglon = altoRenglon + stock

                ' A page ends when the row position reaches 75 above the separator or lineasxhoja
                ' rows have printed, but only if rows remain. For example, with 30 rows per page
                ' and 45 grid rows, the first call prints rows 0 to 29 and notes page 2, and the
                ' second call prints rows 30 to 44.
                If (altoRenglon >= separador_hoja - 75 Or sw >= lineasxhoja) And linea < CantLineas Then
                    SeguirImprim = True
                    sw = 0
                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina + 1 & "...", fuenteHojaTitulo, fuenteHoja, ancho_maximo - 160, separador_hoja - 47)
                    Exit For
                End If

            Next
            ' The total and the balance appear only on the page that prints the last row.
            If linea >= CantLineas Then
                e.Graphics.DrawString("Total Valorizado: " & Format(SubTotal, "C" & D), fuenteHojaTitulo, fuenteHoja, ancho_maximo - 300, separador_hoja - 65)

                altoRenglon = separador_hoja - 30
                If Not Proveedor.Text = "" Then
                    ' The balance is converted to text, any comma is replaced by a dot, and the
                    ' result is read back with Val, which only accepts a dot as the decimal
                    ' separator. Under a comma locale, a balance of 1234,5 becomes 1234.5 before
                    ' currency formatting.
                    e.Graphics.DrawString("Su Saldo en la Cuenta Corriente del proveedor " & Proveedor.Text & " es: " & _
                                          IIf(Proveedor.Text = "", "", Format(Val(SaldoProveedor(CInt(Val(Proveedor.Text))).ToString.Replace(",", ".")), "C" & D)), fuenteHojaTitulo, fuenteHoja, ancho_maximo - 500, altoRenglon)
                End If

            End If
            ' After the last row, if copias is below 1, copias is raised and the report restarts
            ' from row 0 as a copy. Otherwise a pending page break continues the same pass, and
            ' the final page sets copias to 1 and rewinds linea and nroPagina for the next job.
            If linea >= CantLineas And copias < 1 Then
                copias = copias + 1
                linea = 0
                nroPagina = 1
                e.HasMorePages = True
                Exit Sub
            ElseIf SeguirImprim Then
                e.HasMorePages = True
                nroPagina = nroPagina + 1
                Exit Sub
            Else
                e.HasMorePages = False
                linea = 0
                copias = 1
                nroPagina = 1
                Exit Sub
            End If
        Catch ex As Exception
            ' On any error, printing stops and linea is rewound so the next job starts at row 0;
            ' copias and nroPagina keep their current values.
            e.HasMorePages = False
            linea = 0
            MsgBox(ex.Message)
        Finally
            fuenteHojaTitulo.Dispose()
            fuenteHoja.Dispose()
            fuenteHojaDesc.Dispose()
            fuente7.Dispose()
            fuenteMedia.Dispose()
            fuenteNormal.Dispose()
            fuente11.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Previews ImprimirFormulario in portrait on the saved printer. Resetting linea_actual and
    ''' linea_producto leaves linea untouched; that handler rewinds linea itself when a job ends or
    ''' fails.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        'Imprimir Informe
        Try
            linea_actual = 0 : linea_producto = 0
            nroPagina = 1
            ImprimirFormulario.DefaultPageSettings.Landscape = False
            ImprimirFormulario.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirFormulario
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as the article print button, but for ImprimirFormulario: saved
    ''' printer, portrait, the dialog, and Print only after OK.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirFormulario
        ImprimirFormulario.DefaultPageSettings.Landscape = False
        ImprimirFormulario.PrinterSettings.PrinterName = My.Settings.Impresora
        PrintDialog1.PrinterSettings = ImprimirFormulario.PrinterSettings
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If (result = DialogResult.OK) Then
            linea_actual = 0 : linea_producto = 0 : nroPagina = 1
            ImprimirFormulario.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirFormulario.Print()
        End If
    End Sub

End Class
