' Draws one page of a sale, quote or credit-note document onto the graphics of a
' PrintPageEventArgs, and relies on the print engine calling it again whenever it sets
' e.HasMorePages. Each call sizes the usable page from the settings and the row count, then draws
' the header: logo or watermark, business data, client data and column titles. It then prints
' detail rows from the grid, starting at the row index held in the class field linea, while the
' local linea tracks the vertical pen position. TotalNeto, TotalIVA, nroPagina, copias and the
' field linea carry over between calls. The end of the method uses them to choose between a next
' page, a second copy, or finishing and resetting.
Partial Public Class VisorDetallesVentas
    Inherits System.Windows.Forms.Form

    Public Sub ImprimeABCXNotaDeCredito(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim printFont, PrintFontNormal, PrintFontfooter, PrintFontnegrita As System.Drawing.Font
        Dim MyBrush As SolidBrush
        Dim linea, gridROW, n As Integer
        Dim t As Long
        Dim fin As Boolean
        Dim Nomcliente As String
        Dim AltoLinea As Integer
        Dim altopreGridALF As Single
        Dim altopreGridNormal As Single
        Dim Docdescrip As String
        Dim i As Integer
        Dim ColorMat As System.Drawing.Imaging.ColorMatrix
        Dim ImgAtri As System.Drawing.Imaging.ImageAttributes
        Dim WidthImagen As Integer
        Dim HeightImagen As Integer
        Dim MargenSup As Integer

        Dim height As Integer

        Dim JRPrintFont As System.Drawing.Font

        Dim LimiteMask As Integer

        Dim wMask1 As Integer

        Dim ALCuerpo As Integer

        Dim NumPag As Integer
        Dim Lineas As Integer
        Dim Mc2 As Integer
        Dim lDivValue As Integer


        Nomcliente = ""

        linea = e.MarginBounds.Top

        n = 0

        fin = False

        gridROW = 0

        NumPag = 1

        Lineas = 15

        LimiteMask = 0

        ' The font size in points is truncated into an Integer here and reused below. It feeds the
        ' half-sheet thresholds and the JRPrintFont size for detail rows.
        AltoLinea = My.Settings.TamañoFuente.SizeInPoints

        ALCuerpo = 0

        'Buscamos la cantidad de centimetros de papel
        If InicioCarga.Presupuesto Then

            gridROW = grdDataGridDetalles.Rows.Count
            If gridROW <= 10 Then
                NumPag = 2
            End If

        ElseIf NotaDeCredito Then

            gridROW = grdDataGridDetalles.Rows.Count


            ' For a credit note only the rows ticked in the Selección column are counted, so
            ' ALCuerpo can be smaller than gridROW. For example, 15 grid rows with 9 ticked give
            ' gridROW 15 and ALCuerpo 9.
            For k As Integer = 0 To gridROW - 1 Step 1
                If grdDataGridDetalles.Rows(k).Cells("Selección").Value = True Then
                    ALCuerpo = ALCuerpo + 1

                End If
            Next

            If ALCuerpo <= 10 Then
                NumPag = 2
            End If

        Else
            gridROW = CajaVentas.DataGrid1.RowCount
            If gridROW <= 10 Then
                NumPag = 2
            End If
        End If

        ' LimiteMask caps the detail rows per page and Lineas is subtracted from the page height.
        ' The landscape case keeps the NumPag chosen above. With MediaHoja and AltoLinea 8, 12 or
        ' fewer grid rows give a half page limited to 9 rows; otherwise the whole sheet is used.
        If My.Settings.Apaisada Then
            LimiteMask = 18
            Lineas = 50
        ElseIf My.Settings.MediaHoja Then
            'en fc sigue justo vale , pero en nc no sigue en la hoja le faltan renglones
            'sale sin articulos y sigue en la hoja
            If gridROW <= 20 - AltoLinea Then
                NumPag = 2
                LimiteMask = 9
                Lineas = 15
            Else
                NumPag = 1
                LimiteMask = 30
                Lineas = 50
            End If
        Else
            NumPag = 1
            LimiteMask = 30
            Lineas = 50
        End If

        ' This second half-sheet check can switch NumPag back to 2 without touching LimiteMask.
        ' With AltoLinea 8, 15 rows and 9 ticked, the check above picks 1, 30 and 50. Since 9 is
        ' at most 10, this sets NumPag 2, so the page is half high but still allows 30 rows.
        If NotaDeCredito Then
            ' nc no debe continuar en la hoja siguiente sale en hoja repetida
            'en fc sigue justo vale . pero en nc no sigue en la hoja hay menos renglones

            If My.Settings.MediaHoja Then
                If ALCuerpo <= 18 - AltoLinea Then
                    NumPag = 2
                End If
            End If
        Else

            If My.Settings.MediaHoja Then
                If gridROW <= 18 - AltoLinea Then
                    NumPag = 2

                End If

            End If
        End If

        ' Ancho
        wMask1 = e.PageSettings.Bounds.Width - 15

        ' Alto
        ' generamos separacion entre renglones
        'Buscamos el alto de la hoja
        height = CInt((e.PageSettings.Bounds.Height / NumPag - Lineas))
        ' Every font and brush created from here on is disposed in the Finally block. Any new
        ' drawing object added to this method should be released there too.
        printFont = New System.Drawing.Font("arial", 10, FontStyle.Bold)


        MyBrush = New SolidBrush(Color.Black)

        PrintFontNormal = New System.Drawing.Font("arial", 7, FontStyle.Regular)

        JRPrintFont = New System.Drawing.Font("arial", AltoLinea, FontStyle.Regular)

        PrintFontnegrita = New System.Drawing.Font("arial", 9, FontStyle.Bold)

        PrintFontfooter = New System.Drawing.Font("arial", 10, FontStyle.Regular)

        Dim formato As New StringFormat()

        ' The two font heights are the vertical step used throughout. altopreGridALF spaces the
        ' detail rows and altopreGridNormal spaces the header and footer text.
        altopreGridALF = JRPrintFont.GetHeight(e.Graphics) ' altura

        altopreGridNormal = PrintFontnegrita.GetHeight(e.Graphics)

        MC = My.Settings.MC
        ' The result is assigned to an Integer, so half of a 9 point size rounds to 4 and half of
        ' 10 gives 5. With that 5 and an MC of 40, lDivValue is 200, and that amount shifts the
        ' price columns right.
        Mc2 = JRPrintFont.SizeInPoints() / 2
        'mc2 es el multiplicador que paara que funciones la matriz se multiplica por JRPrintfont/2

        lDivValue = MC * Mc2

        Dim centerlater As Integer = wMask1 / 2
        Try
            ' n is always 0 at this point, so the whole header block is drawn again on every page
            ' and every copy.
            If n = 0 Then
                Dim ImgList As System.Drawing.Image = Nothing

                'Primero Buscamos Logo y Datos Comercio para poner a traves del foreach
                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    ImgList = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")

                    If Not IsNothing(ImgList) Then

                        ' The image is squeezed into a 300 by 100 box centred on half of the
                        ' printable width.
                        e.Graphics.DrawImage(ImgList, centerlater - 150, 50, 300, 100)

                        If My.Settings.MarcadeAgua Then

                            ImgAtri = New System.Drawing.Imaging.ImageAttributes

                            ' In the standard 5x5 GDI+ colour matrix, this one halves the alpha
                            ' and adds 0.5 to red, green and blue. The logo therefore comes out
                            ' pale and half transparent, as a watermark behind the body.
                            ColorMat = New System.Drawing.Imaging.ColorMatrix(New Single()() _
                            {New Single() {1, 0, 0, 0, 0},
                             New Single() {0, 1, 0, 0, 0},
                             New Single() {0, 0, 1, 0, 0},
                             New Single() {0, 0, 0, 0.5F, 0},
                             New Single() {0.5F, 0.5F, 0.5F, 0, 0}})
                            ImgAtri.SetColorMatrix(ColorMat, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Default)

                            WidthImagen = ImgList.Width
                            HeightImagen = ImgList.Height

                            ' The watermark starts a sixth of the page down plus 150, and its
                            ' height is reduced by that offset plus 250 so that it stays above the
                            ' footer bands. On a short half page this height can get small.
                            MargenSup = e.PageBounds.Height / 6

                            e.Graphics.DrawImage(ImgList,
                                                 New Rectangle(40, MargenSup + 150, wMask1 - 75, height - MargenSup - 250),
                                                 0, 0, WidthImagen, HeightImagen, GraphicsUnit.Pixel, ImgAtri)
                        End If

                        ' The image is disposed only after both the logo and the watermark have
                        ' been drawn from it.
                        ImgList.Dispose()

                    End If

                ElseIf My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo) Then

                    Dim brush3 As New SolidBrush(My.Settings.ColorLogoFore)

                    ' The x position is an approximate centring: half the character count times
                    ' the point size, taken from the centre.
                    e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, brush3, centerlater - (My.Settings.Logo.Length / 2 * My.Settings.FuenteLogo.SizeInPoints) + 20, 80)
                    brush3.Dispose()

                Else

                    e.Graphics.DrawString(InicioCarga.NOMBREPrograma, printFont, MyBrush, centerlater - (InicioCarga.NOMBREPrograma.Length / 2 * printFont.SizeInPoints) + 10, 100)

                    'Ubicamos las leyendas Bajo el Titulo en el	ticket
                    linea = CInt(linea + altopreGridALF)
                End If

                Dim NomEmpresaPrincipal As String = ""
                Dim DirEmpresa As String = ""
                Dim LocProvEmp As String = ""
                Dim DepProv As String = ""
                Dim CodPostalProvEmp As String = ""
                Dim TelEmpresa As String = ""
                Dim CatIVAStr As String = ""
                Dim Cuit As String = ""
                Dim IngBrutos As String = ""
                Dim Mail As String = ""
                Dim RazonSoc As String = ""
                Dim CP As String = ""
                Dim CatIVAnro As String = ""
                Dim CatIVAcli As String = ""

                ' These strings all start empty and are passed to BuscarConfiguracionComercio.
                ' Whatever they hold after the call is printed in the business block below.
                BuscarConfiguracionComercio(NomEmpresaPrincipal, DirEmpresa, LocProvEmp, DepProv, CodPostalProvEmp, TelEmpresa, CatIVAStr, Cuit, IngBrutos, Mail, RazonSoc, CP, CatIVAnro, CatIVAcli)

                ' From here on the header uses absolute y positions, so any offset added to linea
                ' by the program-name branch is discarded.
                linea = 40


                ' dibujamos el recuadro con la letra
                If My.Settings.MatrizPuntosTickets = False Then
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, centerlater - 15, 20, 25, 25)
                End If

                Dim TipoFactu As Char = ""
                Dim CodTipoDoc As Byte = InicioCarga.TipoDocImpreso

                ' The document types are reloaded on every page. The printed letter and
                ' description come from the first row whose Codigo matches
                ' InicioCarga.TipoDocImpreso.
                DocumentosCajadbDataTable.Clear()

                DocumentosCajadbAdapter.Fill(DocumentosCajadbDataTable)

                DocRows = DocumentosCajadbDataTable.Select("Codigo =" & CodTipoDoc)

                If DocRows.Length > 0 Then

                    Try

                        TipoFactu = DocRows(0).Item("TipoFactura")

                    Catch

                        TipoFactu = ""

                    End Try

                Else

                    TipoFactu = ""

                End If


                ' centramos la pos. de la letra
                e.Graphics.DrawString(TipoFactu, printFont, Brushes.Black, centerlater - 10, linea - 15)


                If DocRows.Length > 0 Then


                    Docdescrip = DocRows(0).Item("TipoDocumento")

                Else

                    Docdescrip = "Ticket"

                End If


                ' From here the right-hand header column is drawn at a fixed x of 580, whatever
                ' the page width.
                centerlater = 580

                e.Graphics.DrawString(Docdescrip & " N°:" & My.Settings.NCF & "-" & Venta.Text, printFont, MyBrush, centerlater, linea)

                linea = linea + altopreGridNormal


                ' PagoRows(0) is read for the till and employee numbers. An empty PagoRows throws
                ' here, and the Catch then ends the job with a message box.
                e.Graphics.DrawString("Caja Nº " & PagoRows(0).Item("NroCaja") & " Nro. Empleado: " & PagoRows(0).Item("CodVendedor"), PrintFontfooter, MyBrush, centerlater, linea)


                linea = linea + altopreGridNormal
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), PrintFontfooter, MyBrush, centerlater, linea)

                linea = linea + altopreGridNormal


                e.Graphics.DrawString("Nro CUIT:" & Cuit, PrintFontnegrita, Brushes.Black, centerlater, linea)

                linea = linea + altopreGridNormal
                e.Graphics.DrawString("Ing. Brutos:" & IngBrutos, PrintFontnegrita, Brushes.Black, centerlater, linea)


                linea = linea + altopreGridNormal

                e.Graphics.DrawString("Cond. IVA:" & CatIVAStr & " " & CatIVAnro, PrintFontnegrita, Brushes.Black, centerlater, linea)


                linea = linea + altopreGridNormal

                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, PrintFontnegrita, Brushes.Black, centerlater, linea)


                linea = 40
                ' The COPIA stamp with the current date and time appears only on documents that
                ' are not credit notes.
                If NotaDeCredito = False Then
                    e.Graphics.DrawString("COPIA " & Now, printFont, MyBrush, 35, linea)
                End If
                linea = 60

                e.Graphics.DrawString(NomEmpresaPrincipal, PrintFontnegrita, Brushes.Black, 35, linea)

                linea = linea + altopreGridNormal

                e.Graphics.DrawString(DirEmpresa, PrintFontnegrita, Brushes.Black, 35, linea)

                linea = linea + altopreGridNormal
                e.Graphics.DrawString("(" & CodPostalProvEmp & ") " & LocProvEmp & " " & DepProv, PrintFontnegrita, Brushes.Black, 35, linea)

                linea = linea + altopreGridNormal
                e.Graphics.DrawString("Tél: " & TelEmpresa, PrintFontnegrita, Brushes.Black, 35, linea)

                linea = linea + altopreGridNormal
                e.Graphics.DrawString("Email: " & Mail, PrintFontnegrita, Brushes.Black, 35, linea)


                ' The boxes share the left edge and the width wMask1 - 40. The header box runs
                ' from y 20 to 170, two 60-high client boxes follow, and a 20-high shaded band at
                ' 290 holds the column titles. Three 20-high bands near the bottom start at height
                ' - 70.
                If My.Settings.MatrizPuntosTickets = False Then


                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, 20, wMask1 - 40, 150)

                    ' Marco a la derecha C.Condicion de IVA
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, 170, wMask1 - 40, 60)
                    ' Marco a la derecha C.Condicion de IVA
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, 230, wMask1 - 40, 60)

                    e.Graphics.FillRectangle(System.Drawing.Brushes.LightBlue, 20, 290, wMask1 - 40, 20)

                    ' recuadro en blanco
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, 290, wMask1 - 40, 20)
                    ' Linea Total X Item
                    e.Graphics.FillRectangle(System.Drawing.Brushes.LightBlue, 20, height - 70, wMask1 - 40, 20)

                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, height - 70, wMask1 - 40, 20)
                    ' Marco para Categoria IVA
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, height - 50, wMask1 - 40, 20)

                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, height - 30, wMask1 - 40, 20)

                End If


                Dim Direccion As String = ""
                Dim IngBrutosCli As String = ""
                Dim CUITcli As String = ""
                Dim TipoDocCliente As String = ""
                Dim TipoDocumento As String = ""
                Dim Localidad As String = ""
                Dim Provincia As String = ""
                Dim Numero As String = ""
                Dim CodRela As String = ""
                Dim NroDoc As String = ""
                Dim Habilitado As Boolean = False
                Dim CuentaCte As Boolean = False
                Dim FechaVencimiento As String = ""
                Dim CatIVAStrCli As String = ""



                If InicioCarga.Cliente > 0 Then
                    ' The client lookup reuses the business address, phone and mail variables.
                    ' This is only harmless because the business block has already been drawn with
                    ' their earlier values.
                    BuscarCliente(InicioCarga.Cliente, Nomcliente, Direccion, LocProvEmp, DepProv, CodPostalProvEmp, TelEmpresa, IngBrutosCli, CUITcli, TipoDocCliente, Mail, TipoDocumento, Localidad, Provincia, Numero, CodRela, NroDoc, Habilitado, CuentaCte, FechaVencimiento, CatIVAStrCli, CatIVAcli)

                    'Imprimimos Datos del Cliente arriba de la Factura en la Penultima l¡nea con tres recuadros

                    linea = 175


                    e.Graphics.DrawString("Cliente: " & InicioCarga.Cliente & " " & Nomcliente & " Documento: " & NroDoc, PrintFontfooter, MyBrush, 35, linea)

                    linea = linea + altopreGridNormal


                    e.Graphics.DrawString(My.Settings.IT & ": " & CUITcli & "  Cond. " & My.Settings.IVA & ": " & CatIVAStrCli, PrintFontfooter, MyBrush, 35, linea)

                    linea = linea + altopreGridNormal


                    e.Graphics.DrawString("Domicilio: " & Direccion & "  Localidad: " & LocProvEmp & " Provincia: " & DepProv, PrintFontfooter, MyBrush, 35, linea)

                    linea = linea + altopreGridNormal


                    linea = linea + altopreGridNormal

                    linea = linea + altopreGridNormal

                End If

                ' The note line is placed five text lines below 175 whether or not a client block
                ' was printed.
                linea = CInt(175 + (altopreGridNormal * 5))
                e.Graphics.DrawString("Nota:" & PagoRows(0).Item("Observaciones"), PrintFontnegrita, MyBrush, 40, linea)

                e.Graphics.DrawString("softpos.example", PrintFontNormal, MyBrush, wMask1 - 150, height - 10)


                ' CodTipoFactura, read from the first payment row, picks the column layout for
                ' both the titles here and the detail rows below. A value of 1 gives eight
                ' columns, and any other value gives five.
                CodTipoFactura = PagoRows(0).Item("CodTipoFactura")


                '-- IMPRIMIMOS ENCABEZADO TOP DE DATAGRID FACTURADOS '--------
                If CodTipoFactura = 1 Then
                    'venta c consumidorfinal
                    linea = 295
                    e.Graphics.DrawString("Codigo", PrintFontnegrita, MyBrush, 30, linea)

                    e.Graphics.DrawString("Descripcion", PrintFontnegrita, MyBrush, 40 + lDivValue / 2, linea)
                    e.Graphics.DrawString("Cantidad", PrintFontnegrita, MyBrush, 120 + lDivValue, linea)

                    e.Graphics.DrawString("Precio/U", PrintFontnegrita, MyBrush, 180 + lDivValue, linea)
                    e.Graphics.DrawString("SubTotal", PrintFontnegrita, MyBrush, 260 + lDivValue, linea)
                    e.Graphics.DrawString(My.Settings.IVA & "%", PrintFontnegrita, MyBrush, 360 + lDivValue, linea)
                    e.Graphics.DrawString("Subtotal " & My.Settings.IVA, PrintFontnegrita, MyBrush, 410 + lDivValue, linea)
                    e.Graphics.DrawString("Total con " & My.Settings.IVA, PrintFontnegrita, MyBrush, 490 + lDivValue, linea)

                    linea = linea + altopreGridALF
                Else

                    'venta a empresa o autoridades 
                    linea = 295
                    e.Graphics.DrawString("Codigo", PrintFontnegrita, MyBrush, 30, linea)

                    e.Graphics.DrawString("Descripcion", PrintFontnegrita, MyBrush, 40 + 120, linea)
                    e.Graphics.DrawString("Cantidad", PrintFontnegrita, MyBrush, lDivValue + 320, linea)

                    e.Graphics.DrawString("Precio/U", PrintFontnegrita, MyBrush, lDivValue + 390, linea)
                    e.Graphics.DrawString("SubTotal", PrintFontnegrita, MyBrush, lDivValue + 470, linea)

                    linea = linea + altopreGridALF
                End If


            End If

            'esto va conla cantidad de Copias
            CajadbDatatable.Clear()
            ' The till table is reloaded on every page. Its rows are read by index in the
            ' non-credit-note branch of the detail loop.
            CajadbAdapter.Fill(CajadbDatatable)

            Dim PrecioTotalNeto As Decimal = 0
            Dim Cant As Decimal = 0
            Dim PunitSiva As Decimal = 0
            Dim PrecioTotalIva As Decimal = 0
            Dim codbarras As String = ""
            Dim desc As String = ""
            Dim PrecioIva As Decimal = 0
            Dim PorcentajeIva As Decimal = 0

            Dim TipoOpera As Char = Nothing

            'Ahora imprimimos los detalles en el cuerpo del Tikcet
            linea = 315
            ' The loop counter starts from the field Me.linea, not from the local pen position. A
            ' continuation page therefore resumes at the first row not yet consumed by the
            ' previous page.
            For t = Me.linea To gridROW - 1
                ' Unticked rows print nothing and do not count toward LimiteMask, but they still
                ' advance the row cursor below.
                If grdDataGridDetalles.Rows(t).Cells("Selección").Value = True Then
                    If InicioCarga.Presupuesto = True Or NotaDeCredito Then
                        ' The same index t addresses the grid and the data table, so the grid rows
                        ' and HistoricodbDatatable rows must be in the same order. The first
                        ' character of codoperacion becomes the operation sign used for the
                        ' totals.
                        TipoOpera = Mid(HistoricodbDatatable.Rows(t)("codoperacion").ToString, 1, 1)

                        codbarras = HistoricodbDatatable.Rows(t)("CodBarras").ToString

                        If InicioCarga.TipoDocImpreso = 1 Then
                            desc = Mid(HistoricodbDatatable.Rows(t)("Descripcion").ToString.ToLower, 1, MC - 15)
                        Else
                            desc = Mid(HistoricodbDatatable.Rows(t)("Descripcion").ToString.ToLower, 1, MC + 10)
                        End If


                        ' The quantity is negated, so every amount on this document prints with
                        ' the opposite sign of the grid quantity. A grid quantity of 2 prints as
                        ' -2.
                        Cant = -CDec(grdDataGridDetalles.Rows(t).Cells("Cantidad").Value.ToString)
                        PrecioIva = HistoricodbDatatable.Rows(t)("PrecioUnitario")
                        PorcentajeIva = HistoricodbDatatable.Rows(t)("IVA")

                    Else
                        TipoOpera = Mid(CajaVentas.DataGrid1.Rows(t).Cells("codprecio").Value.ToString, 1, 1)

                        codbarras = CajaVentas.DataGrid1.Rows(t).Cells("CodBarras").Value.ToString

                        If InicioCarga.TipoDocImpreso = 1 Then
                            desc = Mid(CajaVentas.DataGrid1.Rows(t).Cells("Descripcion").Value.ToString.ToLower, 1, MC - 15)
                        Else
                            desc = Mid(CajaVentas.DataGrid1.Rows(t).Cells("Descripcion").Value.ToString.ToLower, 1, MC + 10)
                        End If

                        Cant = -CDec(grdDataGridDetalles.Rows(t).Cells("Cantidad").Value.ToString)
                        PrecioIva = CajadbDatatable.Rows(t)("PrecioUnitario")
                        PorcentajeIva = CajadbDatatable.Rows(t)("IVA")
                    End If


                    ' This is cleared for each printed row. The end of the method decides the
                    ' final value.
                    e.HasMorePages = False

                    If My.Settings.MatrizPuntosTickets = False Then

                        e.Graphics.DrawRectangle(System.Drawing.Pens.Black, 20, linea, wMask1 - 40, Math.Round(CDec(altopreGridALF), 0))

                    End If
                    If CodTipoFactura = 1 Then


                        e.Graphics.DrawString(codbarras, JRPrintFont, MyBrush, 25, linea)
                        e.Graphics.DrawString(desc, JRPrintFont, MyBrush, 40 + lDivValue / 2, linea)
                        e.Graphics.DrawString(Cant, JRPrintFont, MyBrush, 140 + lDivValue, linea)

                        '*****************'
                        'ESTE PUNIT ES EL SIN IVA DESACOMPUTADO
                        '*****************'

                        PunitSiva = PrecioIva / (1 + (PorcentajeIva / 100))

                        e.Graphics.DrawString(Format(PunitSiva, "C" & InicioCarga.D), JRPrintFont, MyBrush, 190 + lDivValue, linea)

                        PrecioTotalNeto = Cant * PunitSiva

                        ' Only the signs +, -, B and C change the running totals. + and C add the
                        ' row, - and B subtract it, and any other first character leaves the
                        ' totals unchanged.
                        Select Case TipoOpera
                            Case "+" : TotalNeto += PrecioTotalNeto
                            Case "-" : TotalNeto -= PrecioTotalNeto
                            Case "B" : TotalNeto -= PrecioTotalNeto
                            Case "C" : TotalNeto += PrecioTotalNeto
                        End Select

                        e.Graphics.DrawString(Format(PrecioTotalNeto, "C" & InicioCarga.D), JRPrintFont, MyBrush, 260 + lDivValue, linea)

                        'Imprimimos % IVA
                        e.Graphics.DrawString(Format(PorcentajeIva, "00.00"), JRPrintFont, MyBrush, 350 + lDivValue, linea)

                        'Imprmimos  la columna SUbtotal IVA
                        PrecioTotalIva = Cant * (PrecioIva - PrecioIva / (1 + (PorcentajeIva / 100)))

                        e.Graphics.DrawString(Format(PrecioTotalIva, "C" & InicioCarga.D), JRPrintFont, MyBrush, 410 + lDivValue, linea)

                        'Imprimimos la Columna Total 
                        e.Graphics.DrawString(Format(PrecioIva * Cant, "C" & InicioCarga.D), JRPrintFont, MyBrush, 490 + lDivValue, linea)

                        'Imprimimos la limpiamos con el fin de que puede cambiar
                        e.Graphics.DrawString(TipoOpera, JRPrintFont, MyBrush, 480 + lDivValue, linea)

                        Select Case TipoOpera
                            Case "+" : TotalIVA += PrecioTotalIva
                            Case "-" : TotalIVA -= PrecioTotalIva
                            Case "B" : TotalIVA -= PrecioTotalIva
                            Case "C" : TotalIVA += PrecioTotalIva
                        End Select


                    Else
                        e.Graphics.DrawString(codbarras, JRPrintFont, MyBrush, 25, linea)
                        e.Graphics.DrawString(desc, JRPrintFont, MyBrush, 160, linea)
                        e.Graphics.DrawString(Cant, JRPrintFont, MyBrush, lDivValue + 340, linea)

                        If CodTipoFactura = 1 Then
                            PunitSiva = PrecioIva / (1 + (PorcentajeIva / 100))
                        Else
                            PunitSiva = PrecioIva
                        End If
                        '******************************
                        e.Graphics.DrawString(Format(PunitSiva, "0.00"), JRPrintFont, MyBrush, lDivValue + 390, linea)

                        ' Document type 9 turns the quantity positive again after it has been
                        ' printed. The amount of this row then enters the totals with the
                        ' opposite sign.
                        If InicioCarga.TipoDocImpreso = 9 Then Cant *= -1

                        PrecioTotalNeto = Cant * PunitSiva

                        Select Case TipoOpera
                            Case "+" : TotalNeto += PrecioTotalNeto
                            Case "-" : TotalNeto -= PrecioTotalNeto
                            Case "B" : TotalNeto -= PrecioTotalNeto
                            Case "C" : TotalNeto += PrecioTotalNeto
                        End Select

                        e.Graphics.DrawString(Format(PrecioTotalNeto, "0.00"), JRPrintFont, MyBrush, lDivValue + 470, linea)

                        ' PunitSiva is the price with its VAT here, so the row's VAT is already in
                        ' TotalNeto and is not added to TotalIVA again.
                    End If


                    ' n counts only the rows actually drawn on this page. It is compared with
                    ' LimiteMask to force a page break.
                    n += 1
                    linea = CInt(linea + altopreGridALF)

                End If
                ' The row cursor advances for every grid row, ticked or not. Both the break check
                ' and the end-of-document test compare it with gridROW.
                Me.linea += 1
                ' A break happens when the pen reaches 75 units above the usable height or the row
                ' cap is hit, but only if rows remain. For example, with LimiteMask 9 and 12 rows,
                ' the ninth printed row triggers it and fin marks a continuation.
                If (linea >= height - 75 Or n >= LimiteMask) And Me.linea < gridROW Then
                    'cambiar palotura por pagina siguiente
                    n = 0
                    fin = True

                    e.Graphics.DrawString("Sigue en Pagina : " & (nroPagina + 1) & " : ", PrintFontnegrita, MyBrush, wMask1 - 160, height - 47)


                    Exit For

                End If
            Next


            ' Totals are drawn only after the cursor has passed the last row. Intermediate pages
            ' show only the continuation note.
            linea = height - 65

            'Si todos los renglones se imprimieron...
            If Me.linea >= gridROW Then

                'Imprimimos el Subtotal Neto
                e.Graphics.DrawString("Total Neto : " & Format(TotalNeto, "C" & InicioCarga.D), PrintFontnegrita, MyBrush, 35, linea)
                linea = CInt(linea + (altopreGridNormal + 5))


                ' The VAT total and the grand total lines are printed only for document type 1.
                ' Other types show just the net total.
                If InicioCarga.TipoDocImpreso = 1 Then
                    'Imprmiomos el total de IVA
                    e.Graphics.DrawString("Total " & My.Settings.IVA & " : " & Format(TotalIVA, "C" & InicioCarga.D), PrintFontnegrita, MyBrush, 35, linea)
                    linea = CInt(linea + (altopreGridNormal + 5))

                    'Imprimimos el Total Gral
                    e.Graphics.DrawString("Total : " & Format(TotalNeto + TotalIVA, "C" & InicioCarga.D), PrintFontnegrita, MyBrush, 35, linea)
                    linea = CInt(linea + (altopreGridNormal + 5))
                End If


                'Calculamos Si hay modificacion de precio o Recargo o Descuento
                '--------------------------------------------INICIO DE RECARGO DESCUENTO-----------------------------------------------'

                '20/04/2012
                For i = 0 To PagoRows.Length - 1
                    ' Each iteration overwrites these fields, so only the last payment row's
                    ' values remain, with negative amounts turned into 0.
                    Recargo = IIf(PagoRows(i).Item("Recargo") > 0, PagoRows(i).Item("Recargo"), 0)
                    Bonificacion = IIf(PagoRows(i).Item("Bonificacion") > 0, PagoRows(i).Item("Bonificacion"), 0)
                    DevEnv = IIf(PagoRows(i).Item("DevEnvases") > 0, PagoRows(i).Item("DevEnvases"), 0)
                Next


                '--------------------------------------------FIN DE RECARGO DESCUENTO-----------------------------------------------'


                'Chequeamos pagos


                'se crea un vector donde se alojan los diferentes formas de pago usadas , se grafican a la izquierda de la variable TotalGral
                'si se paga todo en efectivo solo se vera la leyenda efectivo : $xxxx y esto tendra que ver con las existencias de la caja
                'en efectivo si se paga efectivo y tarjeta se vera las dos leyendas Efectivo : $xxxx  Tarjeta : $xxxx

                linea = height - 65
                ' Only the first PagoRows.Length slots are written. Slots beyond that keep
                ' whatever they held before, and the display loop below still reads slots 0 to 2.
                For i = 0 To PagoRows.Length - 1
                    Tpago(i) = PagoRows(i).Item("CodTipoPago")
                    Pagos(i) = PagoRows(i).Item("Pago")
                    TpagoCadena(i) = PagoRows(i).Item("TiposDePago").ToString
                Next

                ' The change is summed over every payment row into the field Vuelto. It is not
                ' drawn on this page.
                Vuelto = 0
                For i = 0 To PagoRows.Length - 1
                    Vuelto = Vuelto + PagoRows(i).Item("Vuelto")
                Next

                '---------------------- DETALLE DE LOS PAGOS UTILIZADOS-EN EL COMPROBANTE --------------------------------------------------'

                Dim xx As Byte = 0

                Do

                    '21/09/2015 correccion de error al pagar con mas de 1 medio y que uno sea cuenta corriente

                    If xx = 0 AndAlso (((Tpago(2) = 2) Or (Tpago(1) = 2) Or (Tpago(0) = 2)) And (InicioCarga.Cliente > 0 Or Not Nomcliente = "")) Then
                        xx = 1 'forzamos a que tome el valor de TpagoCadena(1)
                    End If

                    If Tpago(xx) > 0 Then
                        ' Each listed payment type is shown with the document total TotalNeto +
                        ' TotalIVA, not with its own amount in Pagos.
                        e.Graphics.DrawString(TpagoCadena(xx) & " : " & Format(TotalNeto + TotalIVA, "C" & InicioCarga.D), PrintFontnegrita, MyBrush, 380, linea)
                        linea = CInt(linea + (altopreGridNormal + 5))
                    End If

                    xx += 1
                Loop While xx <= 2

                linea = height - 10


                If InicioCarga.ExisteCliente(InicioCarga.Cliente) Then
                    ' Commas are replaced with dots because Val reads only a dot as the decimal
                    ' separator. A balance text of 1234,5 is then formatted as 1234.5.
                    e.Graphics.DrawString("Su Saldo en Cuenta Corriente es : " & Format(Val(SaldoCliente(InicioCarga.Cliente).ToString.Replace(",", ".")), "C" & InicioCarga.D), PrintFontnegrita, MyBrush, 35, linea)

                End If

                ' CantArticulos is negated for display, matching the negated quantities in the
                ' detail rows.
                e.Graphics.DrawString("Artículos : " & Format(-CantArticulos, "0.#"), PrintFontnegrita, Brushes.Red, wMask1 - 270, height - 65)
                e.Graphics.DrawString("Total : " & Format(TotalNeto + TotalIVA, "C" & InicioCarga.D), PrintFontnegrita, Brushes.Red, wMask1 - 155, height - 65)
            End If

            ' End of page. After the last row, while copias is below 1, it restarts at row 0 for a
            ' copy. If the loop broke early, it asks for the next page. Otherwise it stops and
            ' resets the fields for the next print job; TotalNeto and TotalIVA are also reset when
            ' a copy starts.
            NumTicket = InicioCarga.NroVenta

            'Verificamos fin de impresion
            If Me.linea >= gridROW And copias < 1 Then
                copias += 1

                'imprimimos una copia 

                Me.linea = 0
                nroPagina = 1
                TotalNeto = 0
                TotalIVA = 0
                e.HasMorePages = True
            Else
                If fin Then

                    e.HasMorePages = True
                    nroPagina += 1

                Else
                    e.HasMorePages = False
                    Me.linea = 0
                    ' copias is left at 1 when the job finishes, so the copy branch above stays
                    ' off until copias is lowered outside this method.
                    copias = 1
                    nroPagina = 1
                    TotalNeto = 0
                    TotalIVA = 0


                End If

            End If

        Catch ex As Exception
            ' Any failure while drawing ends the whole print job and shows the message. The fonts
            ' and brushes are still released in Finally.
            e.HasMorePages = False
            MsgBox(ex.Message)
        Finally
            printFont.Dispose()
            PrintFontNormal.Dispose()
            PrintFontfooter.Dispose()
            PrintFontnegrita.Dispose()
            JRPrintFont.Dispose()
            MyBrush.Dispose()
            formato.Dispose()
            ' ImgAtri exists only when a watermark was drawn, so it is checked before disposal.
            If ImgAtri IsNot Nothing Then ImgAtri.Dispose()
        End Try
    End Sub


End Class
