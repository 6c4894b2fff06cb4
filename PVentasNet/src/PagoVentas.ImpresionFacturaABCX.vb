' Draws one page of a sales document (invoice, return or quote) for a PrintPage event. The page
' has a header with an image or text logo, business and client data, column titles, the detail
' rows and a footer with totals, payments, change and account balance. Detail rows come from
' HistoricodbDatatable when Presupuesto is set. Otherwise they come from the CajaVentas grid, with
' prices and rates read from CajadbDatatable. Form-level fields linea, nroPagina, copias,
' TotalNeto and TotalIVA persist between calls, so each call resumes where the previous one
' stopped. e.HasMorePages decides whether another page or another copy follows.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed page. It reads the shared row index and counters, draws only the rows
    ''' that fit, and leaves those counters ready for the next call, or resets them when the whole
    ''' job is done.
    ''' </summary>
    Public Sub ImprimeABCX(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Linescount counts the detail rows drawn on this page and is compared against
        ' PagWidthMaxP to force a page break.
        Dim Linescount, PageHeight, pagewidth As Integer
        Dim printbrush As SolidBrush
        Dim Stringformat As StringFormat
        Dim printfontreg As Font
        Dim printfontbol As Font
        Dim printfontrenglon As Font
        Dim printfRazonSocial As Font
        Dim printfontTit As Font

        Dim lineheight As Single
        Dim linestopago As Integer

        Dim hPos As Integer = e.MarginBounds.Top
        Dim Prod As String = ""
        Dim Total As Integer = 0
        ' Divides the page height: it stays 1 for a full sheet and becomes 2 when only the top
        ' half of a sheet is used.
        Dim apaisada As Integer = 1
        Dim PagWidthMaxP, MC2 As Integer
        ' The configured font size, truncated to an integer, is used only in the half-sheet
        ' threshold below.
        Dim fontsize As Integer = CInt(My.MySettings.Default.TamañoFuente.SizeInPoints)
        linestopago = 15
        ' Total is the number of source rows: the history table in quote mode, otherwise the rows
        ' of the sales grid.
        If Presupuesto = True Then
            Total = HistoricodbDatatable.Rows.Count
        Else
            Total = CajaVentas.DataGrid1.RowCount
        End If
        ' Chooses rows per page and the footer margin. For example, with MediaHoja on, fontsize 10
        ' and 8 rows, 8 <= 10 gives a half sheet with at most 9 rows. With 11 rows it falls back
        ' to a full sheet with at most 30 rows. Apaisada allows 18 rows.
        If My.MySettings.Default.Apaisada = True Then
            PagWidthMaxP = 18
            linestopago = 50
        Else
            If My.MySettings.Default.MediaHoja = True Then

                If Total <= (20 - fontsize) Then
                    apaisada = 2
                    PagWidthMaxP = 9
                    linestopago = 15
                Else
                    PagWidthMaxP = 30
                    linestopago = 50
                End If
            Else
                PagWidthMaxP = 30
                linestopago = 50
            End If
        End If

        hPos = e.MarginBounds.Top
        Linescount = 0
        Dim eof1 As Boolean = False

        ' Width comes from the full page bounds, not the margins, and every x position below is a
        ' fixed offset from the left edge or from this width.
        pagewidth = e.PageSettings.Bounds.Width - 15
        ' For example, a page 1100 units high gives 1100 - 50 = 1050 on a full sheet and 1100 / 2
        ' - 15 = 535 on a half sheet. Footer boxes, totals and the page-break test are all placed
        ' relative to this value.
        PageHeight = CInt(e.PageSettings.Bounds.Height / apaisada - linestopago) ' alto de hoja menos margen del pie de pagina

        ' These fonts and the brush are created on every call and released in the Finally block,
        ' so each page owns its own set.
        printfontbol = New Font("arial", 10, FontStyle.Bold)
        printbrush = New SolidBrush(Color.Black)
        printfontreg = New Font("arial", 10, FontStyle.Regular)
        printfontrenglon = New Font("arial", 7, FontStyle.Regular)
        printfRazonSocial = New Font("arial", 9, FontStyle.Bold)
        printfontTit = New Font("arial", 10, FontStyle.Regular)

        ' Posición Titulo del Reporte
        Dim anchotitulo As Integer = CInt(pagewidth / 2)
        Stringformat = New StringFormat()
        lineheight = printfontreg.GetHeight(e.Graphics)
        ' fuente y alto para Razon Social
        Dim lineheightTX As Single = printfRazonSocial.GetHeight(e.Graphics)
        ' Col3 shifts the detail columns to the right. MC2 is half the 10-point regular font, 5,
        ' so an MC of 20 gives Col3 = 100. MC also limits how many description characters are
        ' printed.
        MC = My.MySettings.Default.MC
        MC2 = CInt(printfontreg.SizeInPoints / 2)
        Dim Col3 As Integer = MC * MC2

        Dim Prod_Desc As String
        Dim Cant, Total2, PrecioSinIva As Decimal
        Dim IvaRenglon, Aliva, iva As Decimal
        Dim Domicilio As String = ""
        Dim CondicionCliente As String
        Dim Localidad As String = ""
        Dim Provincia As String = ""
        Dim Telefono As String = ""
        Dim Email As String = ""
        Dim Transporte As String = ""
        Dim tipoPrecio As String = ""
        Dim cuit As String = ""
        Dim Nombre As String = ""
        Dim Vendedor As String = ""
        Dim CondicionTIva As String = ""
        Dim IngresosBrutos As String = ""
        Dim RazonSocial As String = ""
        Dim NombreFantasia As String = ""

        CondicionTIva = ""
        CondicionCliente = ""
        cuit = ""
        IngresosBrutos = ""
        Vendedor = ""
        Try
            ' Linescount was just set to 0, so the header block is drawn on every page, including
            ' continuation pages and copies.
            If Linescount = 0 Then
                ''''''''''''''''''''''''''''''''''''''''''''''
                '''''''''''''''Titulo  
                ''''''''''''''''''''''''''''''''''''''''''''''
                Dim Imagen As Image
                Imagen = Nothing
                ' Both conditions are evaluated because this uses And. The logo file is read from
                ' the application directory.
                If My.MySettings.Default.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") Then
                    Imagen = Image.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")
                    If Not IsNothing(Imagen) Then
                        ' The logo is drawn 300 by 100 units, centred on half the page width, at y
                        ' = 50.
                        e.Graphics.DrawImage(Imagen, anchotitulo - 150, 50, 300, 100)
                        If My.MySettings.Default.MarcadeAgua Then
                            Dim imageAttributes As New System.Drawing.Imaging.ImageAttributes()
                            Dim colorMatrix As System.Drawing.Imaging.ColorMatrix

                            ' The matrix keeps the red, green and blue factors and halves alpha.
                            ' Its last row adds 0.5 to each colour channel, so the watermark
                            ' prints lighter and semi-transparent.
                            Dim m As Single()() = {New Single() {1, 0, 0, 0, 0}, New Single() {0, 1, 0, 0, 0}, New Single() {0, 0, 1, 0, 0}, New Single() {0, 0, 0, 0.5F, 0}, New Single() {0.5F, 0.5F, 0.5F, 0, 0}}
                            colorMatrix = New System.Drawing.Imaging.ColorMatrix(m)
                            imageAttributes.SetColorMatrix(colorMatrix, System.Drawing.Imaging.ColorMatrixFlag.[Default], System.Drawing.Imaging.ColorAdjustType.[Default])
                            Dim width = Imagen.Width
                            Dim height = Imagen.Height

                            ' For a page 1100 high, xcd = 183, so the watermark starts at y = 333.
                            ' On a full sheet its height is 1050 - 183 - 250 = 617, which keeps it
                            ' below the header boxes.
                            Dim xcd As Integer = CInt(e.PageBounds.Height / 6)

                            e.Graphics.DrawImage(Imagen, New Rectangle(40, xcd + 150, pagewidth - 75, PageHeight - xcd - 250), 0, 0, width, height, GraphicsUnit.Pixel, imageAttributes)

                        End If
                        ' Disposing the image releases the lock that Image.FromFile holds on the
                        ' logo file.
                        Imagen.Dispose()
                    End If
                Else
                    If My.MySettings.Default.SeleccionLogo = False Then
                        If My.MySettings.Default.Logo <> "" And Not IsNothing(My.MySettings.Default.FuenteLogo) Then
                            Dim LogoBrush As New SolidBrush(My.MySettings.Default.ColorLogoFore)
                            ' Centring is approximated as half the text length times the font
                            ' size. For example, a 10-character logo at 20 points starts 100 units
                            ' left of centre.
                            e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, LogoBrush, anchotitulo - (My.MySettings.Default.Logo.ToString.Length / 2 * My.MySettings.Default.FuenteLogo.SizeInPoints), 80)
                        Else
                            ' Titulo del Reporte
                            e.Graphics.DrawString(NOMBREPrograma, printfontbol, printbrush, anchotitulo - (NOMBREPrograma.Length / 2 * printfontbol.SizeInPoints), 100)
                            hPos = hPos + lineheight
                        End If
                    End If
                End If
                ' Razon Social, condicion ante iva, CUIT, Ing Brutos  , etc
                BuscarConfiguracionComercio(RazonSocial, NombreFantasia, Localidad, Provincia, Domicilio, Telefono, CondicionTIva, cuit, IngresosBrutos, Email, Transporte, Vendedor, CondicionCliente, tipoPrecio)
                ' The business header starts at y = 40. The right column uses lineheightTX steps
                ' and the left column restarts at y = 60 below.
                hPos = 40
                If My.MySettings.Default.MatrizPuntosTickets = False Then
                    ' A 25-unit square at the top centre frames the document letter. It is skipped
                    ' for dot-matrix tickets.
                    e.Graphics.DrawRectangle(Pens.Black, anchotitulo - 15, 20, 25, 25)
                End If

                Dim IdTipoDocumento As Byte = CByte(TipoDocImpreso)

                ' The document-type table is reloaded on every page. The row whose Codigo equals
                ' the printed type supplies the letter in TipoFactura.
                DocumentosCajadbDataTable2.Clear()
                DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataTable2)
                DocRows = DocumentosCajadbDataTable2.Select("Codigo =" + CStr(IdTipoDocumento))
                Dim TipoFac As Char = Nothing
                ' When no row matches, or reading the column fails, TipoFac stays an empty Char
                ' and the box prints blank.
                If DocRows.Length > 0 Then
                    Try
                        TipoFac = DocRows(0)("TipoFactura")
                    Catch
                    End Try
                Else
                    TipoFac = Nothing
                End If

                ' hPos is 40 here, so the letter lands at y = 25, inside the square drawn above.
                e.Graphics.DrawString(TipoFac, printfontbol, Brushes.Black, anchotitulo - 10, hPos - 15)
                ' From here on, anchotitulo is the x position of the right-hand header column, 260
                ' units from the right edge.
                anchotitulo = pagewidth - 260

                ' campos: numero de comprobate, fecha y condicion iva
                e.Graphics.DrawString(ComboDoc.Text + " N°:" + My.MySettings.Default.NCF + "-" + NroVenta.ToString, printfontbol, printbrush, anchotitulo, hPos) ' N° de Presupuesto, Comprobante y numero
                hPos = hPos + lineheightTX
                e.Graphics.DrawString("Caja Nº " & NroCaja & " Nro. Empleado: " & NroCodVendedor, printfontTit, printbrush, anchotitulo, hPos) ' N° de Caja 
                hPos = hPos + lineheightTX
                ' Date and time are taken when each page is drawn, so every page and copy shows
                ' its own print time.
                e.Graphics.DrawString("Fecha: " + Format(Now, "dd/MM/yyyy") + "  Hora: " + Format(Now, "HH:mm:ss"), printfontTit, printbrush, anchotitulo, hPos) ' fecha 
                hPos = hPos + lineheightTX
                e.Graphics.DrawString("Nro CUIT:" + cuit, printfRazonSocial, Brushes.Black, anchotitulo, hPos) ' cuit 
                hPos = hPos + lineheightTX
                e.Graphics.DrawString("Ing. Brutos:" + IngresosBrutos, printfRazonSocial, Brushes.Black, anchotitulo, hPos) ' ingresos brutos
                hPos = hPos + lineheightTX
                e.Graphics.DrawString("Cond. IVA:" + CondicionTIva + " " + CondicionCliente, printfRazonSocial, Brushes.Black, anchotitulo, hPos) ' condicion iva
                hPos = hPos + lineheightTX
                ' The page and copy numbers come from the form-level counters that are updated at
                ' the end of this method.
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, printfRazonSocial, Brushes.Black, anchotitulo, hPos) ' pagina y copia

                'campos: Razon Social, domicilio, localidad cond iva cuit Ing Brutos
                hPos = 60
                ' The left column of business data starts at x = 35, y = 60, using the values
                ' passed to BuscarConfiguracionComercio.
                e.Graphics.DrawString(RazonSocial, printfRazonSocial, Brushes.Black, 35, hPos) ' Razon social 
                hPos = hPos + lineheightTX
                e.Graphics.DrawString(NombreFantasia, printfRazonSocial, Brushes.Black, 35, hPos) ' Nombre de fantasia
                hPos = hPos + lineheightTX
                e.Graphics.DrawString("(" + Domicilio + ") " + Localidad + " " + Provincia, printfRazonSocial, Brushes.Black, 35, hPos) ' Domicilio
                hPos = hPos + lineheightTX
                e.Graphics.DrawString("Tél: " + Telefono, printfRazonSocial, Brushes.Black, 35, hPos) ' Telefono
                hPos = hPos + lineheightTX
                e.Graphics.DrawString("Email: " + Email, printfRazonSocial, Brushes.Black, 35, hPos) ' Email
                ' Frames: the header box covers 20–170, the client box 170–230 and the note box
                ' 230–290. A blue band at 290–310 holds the column titles, and three 20-unit
                ' footer bands start at PageHeight - 70.
                If My.MySettings.Default.MatrizPuntosTickets = False Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, pagewidth - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, pagewidth - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, pagewidth - 40, 60)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, pagewidth - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, pagewidth - 40, 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, PageHeight - 70, pagewidth - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, PageHeight - 70, pagewidth - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, PageHeight - 50, pagewidth - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, PageHeight - 30, pagewidth - 40, 20)
                End If
            End If

            Dim DomicilioCliente As String = ""
            Dim CondicionIvaCliente As String = ""
            Dim CuitCliente As String = ""
            Dim IngBrutosCliente As String = ""
            Dim DomicilioEntrega As String = ""
            Dim LocalidadEntrega As String = ""
            Dim ProvinciaEntrega As String = ""
            Dim TpComprobante As String = ""
            Dim LetraID As String = ""
            Dim NDoc As String = ""
            Dim inhabilitado As Boolean = False
            Dim ImprimeCabeceraProv As Boolean = False
            Dim nd As String = ""
            Dim pi As String = ""
            ' The client block is drawn only when a client code is entered. A non-numeric code
            ' makes CInt throw, which the outer Catch handles.
            If CodigoCliente.Text <> "" Then

                ' Localidad, Provincia, Domicilio, Telefono and Email are the same variables
                ' passed earlier to BuscarConfiguracionComercio, after the business header was
                ' already drawn with them.
                BuscarCliente(CInt(CodigoCliente.Text), Nombre, DomicilioCliente, Localidad, Provincia, Domicilio, Telefono, CondicionIvaCliente, CuitCliente, IngBrutosCliente, Email, DomicilioEntrega, LocalidadEntrega, ProvinciaEntrega, TpComprobante, LetraID, NDoc, inhabilitado, ImprimeCabeceraProv, nd, pi, tipoPrecio)
                ' DATOS DEL CLIENTE :  Nombre/Razon Social, CondicionIva, Cuit, Ing. Brutos, DOmicilio, Localidad, Provincia telefono y Email.
                hPos = 175 ' offset donde comienzan los datos del cliente
                e.Graphics.DrawString("Cliente: " + CodigoCliente.Text + " " + Nombre + " N°Documento: " + NDoc, printfontTit, printbrush, 35, hPos) ' Cliente
                hPos = hPos + lineheightTX
                ' The tax-id and IVA labels come from the IT and IVA settings, and pi is printed
                ' as the client's condition.
                e.Graphics.DrawString(My.MySettings.Default.IT + ": " + CuitCliente + "  Cond. " + My.MySettings.Default.IVA + ": " + pi, printfontTit, printbrush, 35, hPos) ' Cuit
                hPos = hPos + lineheightTX
                e.Graphics.DrawString("Domicilio: " + DomicilioCliente + "  Localidad: " + Localidad + " Provincia: " + Provincia, printfontTit, printbrush, 35, hPos) ' Domicilio, Localidad, provincia
                hPos = hPos + lineheightTX
                hPos = hPos + lineheightTX
                hPos = hPos + lineheightTX
            End If
            ' The note is placed at a fixed y no matter whether client data was drawn. With
            ' lineheightTX near 14.5 it lands at about 247, inside the note box.
            hPos = 175 + (5 * lineheightTX)
            'Nota

            If Presupuesto = True Then
                ' In quote mode the note shown is the Observaciones column of the first PagoRows
                ' row, written into the Nota control.
                Nota.Text = PagoRows(0)("Observaciones")

            End If

            e.Graphics.DrawString("Nota:" + Nota.Text, printfRazonSocial, printbrush, 40, hPos)
            e.Graphics.DrawString("www.puntoventa.example", printfontrenglon, printbrush, pagewidth - 150, PageHeight - 10)

            ' TITULOS DEL DETALLE DE LA VENTA
            'TIPO VENTA
            If TipoDocImpreso = 1 Then
                ' Type 1 gets eight columns with a VAT breakdown. Every other type gets five
                ' columns, with Col3 moving the numeric columns further right.
                hPos = 295
                e.Graphics.DrawString("Codigo", printfRazonSocial, Brushes.Black, 30, hPos)
                e.Graphics.DrawString("Descripcion", printfRazonSocial, Brushes.Black, 40 + (Col3 / 2), hPos)
                e.Graphics.DrawString("Cantidad", printfRazonSocial, Brushes.Black, 120 + Col3, hPos)
                e.Graphics.DrawString("Precio/U", printfRazonSocial, Brushes.Black, 180 + Col3, hPos)
                e.Graphics.DrawString("SubTotal", printfRazonSocial, Brushes.Black, 260 + Col3, hPos)
                e.Graphics.DrawString(My.MySettings.Default.IVA + "%", printfRazonSocial, Brushes.Black, 360 + Col3, hPos)
                e.Graphics.DrawString("Subtotal " + My.MySettings.Default.IVA, printfRazonSocial, Brushes.Black, 410 + Col3, hPos)
                e.Graphics.DrawString("Total con " + My.MySettings.Default.IVA, printfRazonSocial, Brushes.Black, 490 + Col3, hPos)
                hPos = hPos + lineheight
            Else 'TIPO DEVOLUCION O PRESUPUESTO
                hPos = 295
                e.Graphics.DrawString("Codigo", printfRazonSocial, Brushes.Black, 30, hPos)
                e.Graphics.DrawString("Descripcion", printfRazonSocial, Brushes.Black, 160, hPos)
                e.Graphics.DrawString("Cantidad", printfRazonSocial, Brushes.Black, Col3 + 320, hPos)
                e.Graphics.DrawString("Precio/U", printfRazonSocial, Brushes.Black, Col3 + 390, hPos)
                e.Graphics.DrawString("SubTotal", printfRazonSocial, Brushes.Black, Col3 + 470, hPos)
                hPos = hPos + lineheight
            End If
            ' Outside quote mode, price and rate are read from CajadbDatatable at the same index
            ' as the grid row. Rows are matched by position, so the sorted grid and this table
            ' must list items in the same order.
            CajadbAdapter.Fill(CajadbDatatable)
            'FIN CARGA Grilla EN POINT OF SALE
            CajaVentas.DataGrid1.Sort(CajaVentas.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            Dim Prec As Decimal
            IvaRenglon = 0
            Total2 = 0
            PrecioSinIva = 0
            Prec = 0

            Cant = 0
            iva = 0
            Aliva = 0
            Prod = ""
            Prod_Desc = ""
            Dim KER As Char = Nothing
            ' Detail rows start at y = 315, just below the blue title band.
            hPos = 315
            ' Starts at linea, where the previous page stopped. For example, with 45 rows and 30
            ' per page, the first call draws rows 0–29 and leaves linea = 30, and the next call
            ' draws rows 30–44.
            For Lin As Long = linea To Total - 1
                'Recupero los datos del DataGrid1

                If Presupuesto = True Then
                    ' KER is the first character of the operation code. It decides whether the row
                    ' adds to or subtracts from the running totals.
                    KER = Mid(HistoricodbDatatable.Rows(Lin).Item("codoperacion").ToString, 1, 1)
                    Prod = HistoricodbDatatable.Rows(Lin).Item("CodBarras").ToString
                    If TipoDocImpreso = 1 Then
                        ' The description is lowercased and cut to MC - 15 characters in the wide
                        ' VAT layout, or to MC + 10 otherwise.
                        Prod_Desc = Mid(HistoricodbDatatable.Rows(Lin).Item("Descripcion").ToString.ToLower, 1, MC - 15)
                    Else
                        Prod_Desc = Mid(HistoricodbDatatable.Rows(Lin).Item("Descripcion").ToString.ToLower, 1, MC + 10)
                    End If
                    ' Cant receives the cell text and relies on implicit conversion to Decimal, so
                    ' a non-numeric value throws into the Catch.
                    Cant = HistoricodbDatatable.Rows(Lin).Item("Unidades").ToString
                    Prec = HistoricodbDatatable.Rows(Lin).Item("PrecioUnitario")
                    Aliva = HistoricodbDatatable.Rows(Lin).Item("IVA")

                Else
                    KER = Mid(CajaVentas.DataGrid1.Rows(Lin).Cells("codprecio").Value.ToString, 1, 1) 'dataGrid1 Numeros
                    Prod = CajaVentas.DataGrid1.Rows(Lin).Cells("CodBarras").Value.ToString ' Producto
                    If TipoDocImpreso = 1 Then
                        Prod_Desc = Mid(CajaVentas.DataGrid1.Rows(Lin).Cells("Descripcion").Value.ToString.ToLower, 1, MC - 15)
                    Else
                        Prod_Desc = Mid(CajaVentas.DataGrid1.Rows(Lin).Cells("Descripcion").Value.ToString.ToLower, 1, MC + 10)
                    End If
                    Cant = CajaVentas.DataGrid1.Rows(Lin).Cells("Cantidad").Value.ToString
                    Prec = CajadbDatatable.Rows(Lin).Item("PrecioUnitario")

                    Aliva = CajadbDatatable.Rows(Lin).Item("IVA")

                End If
                ' Reset for every row; the final value is decided after the loop.
                e.HasMorePages = False
                If TipoDocImpreso = 1 Then
                    If My.MySettings.Default.MatrizPuntosTickets = False Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, hPos, pagewidth - 40, CInt(lineheight))
                    End If
                    e.Graphics.DrawString(Prod, printfontreg, Brushes.Black, 25, hPos) 'codigo
                    e.Graphics.DrawString(Prod_Desc, printfontreg, Brushes.Black, 40 + (Col3 / 2), hPos) 'Descripcion
                    e.Graphics.DrawString(Cant, printfontreg, Brushes.Black, 140 + Col3, hPos) 'cantidad
                    ' Stored prices include VAT, so the net price is the gross price divided by 1
                    ' + rate/100. For example, Prec 121 at 21% gives 100, and with Cant 2 the row
                    ' net is 200.
                    PrecioSinIva = Prec / (1 + (Aliva / 100))
                    e.Graphics.DrawString(Format(PrecioSinIva, "C" & D), printfontreg, Brushes.Black, 180 + Col3, hPos) 'Precio
                    Total2 = Cant * PrecioSinIva

                    ' '+' and 'C' add to TotalNeto, while '-' and 'B' subtract. Any other
                    ' character leaves the totals unchanged even though the row is still printed.
                    Select Case KER
                        Case "+"
                            TotalNeto = TotalNeto + Total2
                        Case "-"
                            TotalNeto = TotalNeto - Total2
                        Case "B"
                            TotalNeto = TotalNeto - Total2
                        Case "C"
                            TotalNeto = TotalNeto + Total2
                    End Select
                    e.Graphics.DrawString(Format(Total2, "C" & D), printfontreg, Brushes.Black, 260 + Col3, hPos) 'Total
                    e.Graphics.DrawString(Format(Aliva, "00.00").ToString, printfontreg, Brushes.Black, 350 + Col3, hPos) 'IVA
                    ' Row VAT is the gross price minus the net price, times the quantity. In the
                    ' same example, (121 - 100) * 2 = 42, and the printed total with VAT is 242.
                    IvaRenglon = (Prec - (Prec / (1 + (Aliva / 100)))) * Cant
                    e.Graphics.DrawString(Format(IvaRenglon, "C" & D).ToString, printfontreg, Brushes.Black, 410 + Col3, hPos) 'total del iva
                    e.Graphics.DrawString(Format(Prec * Cant, "C" & D), printfontreg, Brushes.Black, 490 + Col3, hPos) 'Total con IVA
                    e.Graphics.DrawString(KER, printfontreg, Brushes.Black, 480 + Col3, hPos) 'kr
                    Select Case KER
                        Case "+"
                            TotalIVA = TotalIVA + IvaRenglon
                        Case "-"
                            TotalIVA = TotalIVA - IvaRenglon
                        Case "B"
                            TotalIVA = TotalIVA - IvaRenglon
                        Case "C"
                            TotalIVA = TotalIVA + IvaRenglon
                    End Select
                    ' linea is the shared cursor across pages, while Linescount counts only this
                    ' page.
                    linea = linea + 1
                    Linescount = Linescount + 1 'cuenta de lineas
                    hPos = hPos + lineheight
                Else
                    If My.MySettings.Default.MatrizPuntosTickets = False Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, hPos, pagewidth - 40, CInt(lineheight))
                    End If
                    e.Graphics.DrawString(Prod, printfontreg, Brushes.Black, 25, hPos) 'codigo
                    e.Graphics.DrawString(Prod_Desc.ToString, printfontreg, Brushes.Black, 160, hPos) 'Descripcion
                    e.Graphics.DrawString(Cant, printfontreg, Brushes.Black, Col3 + 340, hPos) 'cantidad
                    If TipoDocImpreso = 1 Then
                        PrecioSinIva = Prec / (1 + (Aliva / 100))
                    Else
                        PrecioSinIva = Prec
                    End If
                    ' This layout prints plain two-decimal numbers rather than the currency
                    ' format.
                    e.Graphics.DrawString(Format(PrecioSinIva, "0.00"), printfontreg, Brushes.Black, Col3 + 390, hPos) 'Precio
                    ' Type 9 negates the quantity, so the row net and VAT turn negative before the
                    ' KER sign is applied. For example, 3 units at 50 with '+' reduce TotalNeto by
                    ' 150.
                    If TipoDocImpreso = 9 Then
                        Cant = -Cant
                    End If
                    Total2 = Cant * PrecioSinIva
                    Select Case KER
                        Case "+"
                            TotalNeto = TotalNeto + Total2
                        Case "-"
                            TotalNeto = TotalNeto - Total2
                        Case "B"
                            TotalNeto = TotalNeto - Total2
                        Case "C"
                            TotalNeto = TotalNeto + Total2
                    End Select
                    e.Graphics.DrawString(Format(Total2, "0.00"), printfontreg, Brushes.Black, Col3 + 470, hPos) 'Total
                    e.Graphics.DrawString(KER, printfontreg, Brushes.Black, 450 + Col3, hPos) 'kr
                    ' VAT is accumulated in this layout too, but the footer prints TotalIVA only
                    ' for type 1.
                    IvaRenglon = (Prec - (Prec / (1 + (Aliva / 100)))) * Cant

                    Select Case KER
                        Case "+"
                            TotalIVA = TotalIVA + IvaRenglon
                        Case "-"
                            TotalIVA = TotalIVA - IvaRenglon
                        Case "B"
                            TotalIVA = TotalIVA - IvaRenglon
                        Case "C"
                            TotalIVA = TotalIVA + IvaRenglon
                    End Select
                    linea = linea + 1
                    Linescount = Linescount + 1 'cuenta de lineas
                    hPos = hPos + lineheight
                End If
                ' A page breaks when the next row would reach 75 units above PageHeight, or when
                ' the row limit is hit, but only if rows remain. eof1 then asks for another page.
                If (hPos >= (PageHeight - 75) Or Linescount >= (PagWidthMaxP)) And linea < Total Then
                    Linescount = 0
                    eof1 = True
                    e.Graphics.DrawString("Sigue en Pagina : " & (nroPagina + 1) & "... ", printfontbol, Brushes.Black, pagewidth - 160, PageHeight - 47)
                    Exit For
                End If
            Next

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''' Pie de Pagina
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            hPos = PageHeight - 65
            ' Totals are printed only after the last row, so intermediate pages show only the
            ' continuation notice.
            If linea < Total Then
                ' totales sin contabilizar aun       
            Else
                ' Totales contabilizados
                e.Graphics.DrawString("Total Neto : " + Format(TotalNeto, "C" & D), printfontbol, Brushes.Black, 35, hPos) 'TOTAL neto
                hPos = hPos + (lineheightTX + 5)
                ' CALCULO IVA TOTAL DE LA FACTURA O COMPROBANTE
                If TipoDocImpreso = 1 Then
                    ' Only type 1 prints the VAT total and the gross total, which is net plus VAT.
                    e.Graphics.DrawString("Total " + My.MySettings.Default.IVA + " : " + Format(TotalIVA, "C" & D), printfontbol, Brushes.Black, 35, hPos) 'TOTAL IVA
                    hPos = hPos + (lineheightTX + 5)
                    e.Graphics.DrawString("Total : " + Format(TotalNeto + TotalIVA, "C" & D), printfontbol, Brushes.Black, 35, hPos) 'TOTAL TOTAL CON IVA
                    hPos = hPos + (lineheightTX + 5)
                End If
                ' The accumulators are cleared once printed, so the next copy starts again from
                ' zero.
                TotalNeto = 0
                TotalIVA = 0
                ' Surcharge, discount and container returns form a second footer column at x =
                ' 220, starting on the same line as the totals.
                hPos = PageHeight - 65
                'RECARGO Y BONIFICACION
                If Recargo > 0 Then
                    e.Graphics.DrawString("Recargo : " + Format(Recargo, "C" & D), printfontbol, Brushes.Black, 220, hPos) 'Recargo
                    hPos = hPos + (lineheightTX + 5)
                End If
                If Bonificacion > 0 Then
                    e.Graphics.DrawString("Bonificacion : " + Format(Bonificacion, "C" & D), printfontbol, Brushes.Black, 220, hPos) 'Bonificacion
                    hPos = hPos + (lineheightTX + 5)
                End If
                If DevEnv > 0 Then
                    e.Graphics.DrawString("Dev.Envases : " + Format(DevEnv, "C" & D), printfontbol, Brushes.Black, 220, hPos) 'Devolucion de envases
                    hPos = hPos + (lineheightTX)
                End If
                hPos = PageHeight - 65
                ' recupero los distintos tipos de pago que se efectuaron y los imprimo
                Dim KA As Byte = 0
                ' Checks the three payment slots, indexes 0 to 2, and prints only those whose
                ' Tpago entry is positive, in a third column at x = 340.
                While KA <= 2
                    If Tpago(KA) > 0 Then
                        e.Graphics.DrawString(TpagoCadena(KA) + " : " + Format(Pagos(KA), "C" & D), printfontbol, Brushes.Black, 340, hPos)
                        hPos = hPos + (lineheightTX + 5)
                    End If
                    KA = KA + 1
                End While
                ' The change amount sits on the last footer band, 160 units from the right edge.
                hPos = CInt(PageHeight - 30)
                e.Graphics.DrawString("Su Vuelto : " + Format(Vuelto, "C" & D), printfontbol, Brushes.Black, CInt(pagewidth - 160), hPos) ' Vuelto
                ' Cuenta Corriente Cliente - Saldo Inicial
                hPos = CInt(PageHeight - 10)
                ' Val yields 0 for empty or non-numeric text, so this never throws the way CInt
                ' does above.
                Cliente = CInt(Val(CodigoCliente.Text))
                If SaldoCliente(Cliente) <> 0 Then
                    ' Prints the DeudaTotalCliente text when present. Otherwise it prints the
                    ' SaldoCliente value, with commas turned into dots so that Val reads the
                    ' decimal part.
                    e.Graphics.DrawString("Su Saldo en Cuenta Corriente es : " & IIf(DeudaTotalCliente.Text = "", Format(Val(SaldoCliente(Cliente).ToString.Replace(",", ".")), "C" & D), DeudaTotalCliente.Text), printfontbol, Brushes.Black, 35, hPos)
                End If
                If Presupuesto = True Then
                    ' Quote mode shows the article count and sale total from the first PagoRows
                    ' row; otherwise the on-screen counters are copied.
                    e.Graphics.DrawString("Artículos : " + Format(PagoRows(0)("CantArticulos"), "0.#"), printfontbol, Brushes.Red, pagewidth - 270, PageHeight - 65)
                    e.Graphics.DrawString("Total : " + Format(PagoRows(0)("TotalVenta"), "C" & D), printfontbol, Brushes.Red, pagewidth - 155, PageHeight - 65)
                Else
                    e.Graphics.DrawString(CajaVentas.ContadorArticulos.Texto.ToString, printfontbol, Brushes.Red, pagewidth - 270, PageHeight - 65)
                    e.Graphics.DrawString(TotalVenta.Texto.ToString, printfontbol, Brushes.Red, pagewidth - 155, PageHeight - 65)
                    NumTicket = NroVenta
                End If
            End If
            ' After the last row, another copy starts if fewer copies have been printed than
            ' requested, restarting at row 0 and page 1. For example, with 2 copies the first pass
            ' sees 2 > 1 and prints again, and the second pass ends the job.
            If linea >= Total And (NroCopias.Value > copias) Then
                ' actualizo contaores de copias
                copias = copias + 1
                linea = 0
                nroPagina = 1
                e.HasMorePages = True
            Else
                ' A mid-document page break continues on the next page number. Otherwise the job
                ' ends and the counters return to their starting values for the next print.
                If eof1 = True Then
                    e.HasMorePages = True
                    nroPagina = nroPagina + 1
                Else
                    e.HasMorePages = False
                    linea = 0
                    copias = 1
                    nroPagina = 1
                End If
            End If

        Catch ex As Exception
            ' On any error, the totals are cleared and printing stops, so a later print does not
            ' inherit partial sums.
            TotalNeto = 0
            TotalIVA = 0
            e.HasMorePages = False
            MsgBox(ex.Message)
        Finally
            ' Releases the fonts and brush created at the top of this call, whether drawing
            ' succeeded or failed.
            printfontbol.Dispose()
            printbrush.Dispose()
            printfontreg.Dispose()
            printfontrenglon.Dispose()
            printfRazonSocial.Dispose()
            printfontTit.Dispose()
        End Try

    End Sub

End Class
