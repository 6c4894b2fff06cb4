' Prints one page of a reprinted purchase-payment document from the PrintPage event. Each page
' carries a header with a logo or name, the business data, the document letter and number, and the
' supplier block, then a grid of item rows and a footer with totals, payment lines and a balance.
' Rows come from HistoricodbDatatable in budget or reprint mode; otherwise they come from the
' sales grid, with prices taken from CajadbDatatable. Class-level state carries over between
' calls: linea is the next row to print, and nroPagina, copias, TotalNeto and TotalIVA are kept as
' well. PagoRows must hold at least one row before printing starts. Each call either requests
' another page, starts a second copy from row 0, or resets the counters.
Imports System.Drawing.Printing
Partial Public Class VisorPagosCompras
    Inherits Form

    ''' <summary>
    ''' Draws the current page into e.Graphics and sets e.HasMorePages. It is called once per
    ''' PrintPage event, and it reads and advances class-level counters, so successive calls
    ''' continue the same document.
    ''' </summary>
    Sub ImprimeABCXReimpresionNotaDeCredito(ByVal e As PrintPageEventArgs)

        Dim cla As Integer
        Dim TamanoRect As Integer
        Dim letra As Integer
        Dim Letra2 As Integer
        Dim cuadroprint As Integer ''extended variable to know what is the size of the square bordered
        Dim tmpHeight, tmpWidth As Single
        Dim topmargin As Integer
        ' NumeroPaginas divides the sheet height: 1 for a full sheet, 2 in half-sheet mode.
        ' contador counts the rows drawn on this page and is compared with LineasPorPagina.
        Dim NumeroPaginas, ReservaInferior, LineasPorPagina, contador, nrodocumentoencontrado, tamletra, alturaencabezado As Integer
        Dim flag As Boolean
        Dim laletradetipodeprecio As Char
        Dim letratipoticket As Char
        Dim auxvta, descripcionvta As String
        ' preciounitario is the tax-inclusive unit price and IncluyeIva is the tax rate in
        ' percent. preciounitario2 is the unit price without tax, impo is a row amount and
        ' cantidadtotal is the tax of a row.
        Dim Aplicaciva, IncluyeIva, impo, cantidadtotal, cantidadvta, preciounitario, preciounitario2 As Decimal
        Dim ApellidoNo, direccion, localidad, provincia, codpostal1, Telefono, tipoiva, nrocuit, nroiibb, MailRetorno, codvendedor, vendedor, detalleiva, pais As String
        Dim nomcliente, nombrevendedor, direccioncliente, departamento1, nrocuitproveedor, piso1, pais1, TipoDocumento1, Observaciones, localidadcliente, provinciacliente, tipoivaproveedor As String
        Dim TipoDocumento As String
        Dim CodTipoPagos As Byte
        Dim TipoPago2 As Byte
        ' primera holds the logo image and is shared by the header drawing and the watermark. The
        ' Finally block disposes it.
        Dim primera As Image = Nothing
        Dim matrix1 As System.Drawing.Imaging.ColorMatrix
        Dim matrix2()() As Single
        Dim attributes1 As System.Drawing.Imaging.ImageAttributes = Nothing
        Dim Superior, nummatriz1, nummatriz2 As Integer
        Dim backBrush As Brush = Nothing
        Dim n As Long
        Dim i, i2, j, MC As Integer
        Dim articulostotales As Single

        ' nomcliente stays empty unless a supplier is looked up, and the footer tests it to decide
        ' whether to show the balance.
        nomcliente = ""
        topmargin = e.MarginBounds.Top

        contador = 0

        '/////////////////inciialiciones/////////////
        flag = False
        nrodocumentoencontrado = 0
        NumeroPaginas = 1
        ReservaInferior = 15 'letra para logo
        LineasPorPagina = 0
        ' The configured font size, rounded to whole points, sets both the half-sheet row
        ' threshold and the detail-row font.
        tamletra = CInt(My.Settings.TamañoFuente.SizeInPoints)
        ''''''''''''''''''''''''''
        If InicioCarga.Presupuesto = True Or ReImprime = True Then
            ' The same condition later picks the row source inside the loop, so the count and the
            ' rows always come from the same table or grid.
            nrodocumentoencontrado = HistoricodbDatatable.Rows.Count
        Else : nrodocumentoencontrado = CajaVentas.DataGrid1.RowCount
        End If
        ' LineasPorPagina caps the rows per page, and ReservaInferior is the space kept free at the
        ' bottom. A half sheet is used only when the rows fit, for example up to 12 rows with a
        ' font of 8.
        If My.Settings.Apaisada Then
            LineasPorPagina = 18
            ReservaInferior = 50
        ElseIf My.Settings.MediaHoja = True Then
            If nrodocumentoencontrado <= (20 - tamletra) Then
                NumeroPaginas = 2
                LineasPorPagina = 9
                ReservaInferior = 15
            Else
                LineasPorPagina = 30
                ReservaInferior = 50 '''' en lugar de 15
            End If
        Else
            LineasPorPagina = 30
            ReservaInferior = 50
        End If

        ' Boxes start at x 20 and are TamanoRect - 40 wide, which leaves a margin on both sides of
        ' the printable width.
        TamanoRect = e.PageSettings.Bounds.Width - 15
        ' letra is the bottom of the usable area for one copy. Example: height 1100, one copy per
        ' sheet and ReservaInferior 50 give 1050; a half sheet gives 1100 / 2 - 15 = 535.
        letra = CInt(e.PageSettings.Bounds.Height / NumeroPaginas - ReservaInferior)

        ''define Cargo to type on the heading
        Dim printFontheading As New Font("arial", (10), FontStyle.Bold)
        ''define the font style
        Dim drawBrush As New SolidBrush(Color.Black)
        ''//////definir el encabezado para la factura////
        ''define Cargo to type on
        Dim printFont As New Font("arial", 7, FontStyle.Regular)
        ''define the normal Cargo used to type
        Dim prfont2 As New Font("arial", tamletra, FontStyle.Regular)
        ''define Cargo to type direction,date
        Dim prfont3 As New Font("arial", 9, FontStyle.Bold)
        Dim FontMedioGrande As New Font("arial", 10, FontStyle.Regular)
        alturaencabezado = CInt(printFontheading.GetHeight(e.Graphics))
        ''define the screen format display of the command
        Dim formatoTexto As New StringFormat()
        ' tmpHeight is the line step for detail rows, and tmpWidth, despite its name, is the line
        ' height of the bold 9-point header font.
        tmpHeight = prfont2.GetHeight(e.Graphics)
        tmpWidth = prfont3.GetHeight(e.Graphics)

        MC = My.Settings.MC
        cuadroprint = CInt(prfont2.SizeInPoints / 2)
        ' Letra2 shifts the numeric columns to the right. Example: MC 40 and a font of 10 give
        ' cuadroprint 5 and Letra2 200, so the "Cantidad" heading in the tax layout lands at x
        ' 365.
        Letra2 = MC * cuadroprint
        ' cla starts as half the printable width and is used to center the logo and the letter
        ' box. It is later moved to the right-hand header column.
        cla = CInt(TamanoRect / 2)
        ' Any exception while drawing ends the job through the Catch below, which cancels further
        ' pages.
        Try


            ''''texto del encabezado''
            If contador = 0 Then
                ''imprime el logo del comercio
                primera = Nothing
                ' The logo is read from ImagenLogo.tmp in the application folder only when
                ' SeleccionLogo is on and the file exists.
                If My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then

                    primera = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(primera) Then
                        ' The logo is drawn 300 by 100 units, starting 150 to the left of cla, so
                        ' it sits centered on the page.
                        e.Graphics.DrawImage(primera, cla - 150, 50, 300, 100)
                        If My.Settings.MarcadeAgua Then
                            ''marca de agua
                            attributes1 = New System.Drawing.Imaging.ImageAttributes()
                            ' With this matrix each of red, green and blue keeps its value plus
                            ' 0.5, and alpha is halved, so the logo comes out lighter and half
                            ' transparent.
                            matrix2 = New Single()() {New Single() {1, 0, 0, 0, 0}, New Single() {0, 1, 0, 0, 0}, New Single() {0, 0, 1, 0, 0}, New Single() {0, 0, 0, 0.5F, 0}, New Single() {0.5F, 0.5F, 0.5F, 0, 0}}
                            matrix1 = New System.Drawing.Imaging.ColorMatrix(matrix2)
                            attributes1.SetColorMatrix(matrix1, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Default)
                            nummatriz1 = primera.Width
                            nummatriz2 = primera.Height
                            ' Example: a page height of 1100 gives Superior 183, so the watermark
                            ' starts at y 333.
                            Superior = CInt(e.PageBounds.Height / 6)
                            ' The whole source image, in pixels, is stretched into a box from x 40
                            ' that ends 100 units above letra. With letra at 1050, that box runs
                            ' from y 333 down to 950.
                            e.Graphics.DrawImage(primera, New Rectangle(40, Superior + 150, TamanoRect - 75, letra - Superior - 250), 0, 0, nummatriz1, nummatriz2, GraphicsUnit.Pixel, attributes1)
                        End If
                    End If
                Else
                    ' When SeleccionLogo is on but the file is missing, this test fails, so
                    ' neither a logo nor a name is printed.
                    If My.Settings.SeleccionLogo = False Then
                        If My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo) Then
                            backBrush = New SolidBrush(My.Settings.ColorLogoFore)
                            ' The x position centers the text roughly as half the character count
                            ' times the point size. Example: 6 characters at 12 points start 36
                            ' units left of cla.
                            e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, backBrush, cla - My.Settings.Logo.Length / 2 * My.Settings.FuenteLogo.SizeInPoints, 80)
                        Else
                            e.Graphics.DrawString(InicioCarga.NOMBREPrograma, printFontheading, drawBrush, cla - (InicioCarga.NOMBREPrograma.Length / 2 * printFontheading.SizeInPoints), 100)
                            topmargin = CInt(topmargin + tmpHeight)
                        End If
                    End If
                End If
                ApellidoNo = ""
                direccion = ""
                localidad = ""
                provincia = ""
                codpostal1 = ""
                Telefono = ""
                tipoiva = ""
                nrocuit = ""
                nroiibb = ""
                MailRetorno = ""
                codvendedor = ""
                vendedor = ""
                detalleiva = ""
                pais = ""
                ' The business strings are emptied first, and the header lines below print
                ' whatever they hold after BuscarConfiguracionComercio receives them.
                BuscarConfiguracionComercio(ApellidoNo, direccion, localidad, provincia, codpostal1, Telefono, tipoiva, nrocuit, nroiibb, MailRetorno, codvendedor, vendedor, detalleiva, pais)
                ' The header always starts at y 40, whatever the logo branch did to topmargin.
                topmargin = 40
                If My.Settings.MatrizPuntosTickets = False Then
                    ' The 25-by-25 box frames the document letter. Like every other frame, it is
                    ' skipped on dot-matrix printers.
                    e.Graphics.DrawRectangle(Pens.Black, cla - 15, 20, 25, 25)
                End If
                letratipoticket = vbNullChar
                CodTipoPagos = CByte(InicioCarga.TipoDocImpreso)
                DocumentosCajadbDataTable.Clear()
                ' The printable document types are reloaded on every page and then filtered by the
                ' code in InicioCarga.TipoDocImpreso.
                DocumentosCajadbAdapter.Fill(DocumentosCajadbDataTable) 'cargo los documentos que estan configurados para impresion
                DocRows = DocumentosCajadbDataTable.Select("Codigo =" & CodTipoPagos)
                If DocRows.Length > 0 Then
                    Try
                        ' If TipoFactura cannot be turned into a Char, the letter stays vbNullChar
                        ' and printing goes on.
                        letratipoticket = CType(DocRows(0)("TipoFactura"), Char)
                    Catch
                    End Try
                Else
                    letratipoticket = vbNullChar
                End If
                ' The letter is drawn at y 25, which places it inside the box that starts at y 20.
                e.Graphics.DrawString(letratipoticket, printFontheading, Brushes.Black, cla - 10, topmargin - 15) ''IMPRIME LA LETRA DE LA FACTURA

                If DocRows.Length > 0 Then
                    ' If no document type matches, the heading falls back to "Ticket".
                    TipoDocumento = CType(DocRows(0)("TipoDocumento"), String)
                Else : TipoDocumento = "Ticket"
                End If

                ' The remaining header lines sit in a right-hand column 260 units from the
                ' printable right edge.
                cla = TamanoRect - 260
                ' The document number is the NCF setting, a hyphen, and the text of Compra.
                e.Graphics.DrawString(TipoDocumento & " N°:" & My.Settings.NCF & "-" & Compra.Text, printFontheading, drawBrush, cla, topmargin)
                topmargin = CInt(topmargin + tmpWidth)

                ' The first payment row supplies the cash register number and the employee number.
                e.Graphics.DrawString("Caja Nº " & PagoRows(0)("NroCaja") & " Nro. Empleado: " & PagoRows(0)("CodVendedor"), FontMedioGrande, drawBrush, cla, topmargin)
                topmargin = CInt(topmargin + tmpWidth)
                e.Graphics.DrawString("Fecha: " & Format(InicioCarga.FechaDocumento, "dd/MM/yyyy") & "  " & "Hora: " & Format(InicioCarga.FechaDocumento, "HH:mm:ss"), FontMedioGrande, drawBrush, cla, topmargin)
                topmargin = CInt(topmargin + tmpWidth)

                e.Graphics.DrawString("Nro CUIT:" & nrocuit, prfont3, Brushes.Black, cla, topmargin)
                topmargin = CInt(topmargin + tmpWidth)
                e.Graphics.DrawString("Ing. Brutos:" & nroiibb, prfont3, Brushes.Black, cla, topmargin)
                topmargin = CInt(topmargin + tmpWidth)
                e.Graphics.DrawString("Cond. IVA:" & tipoiva & " " & detalleiva, prfont3, Brushes.Black, cla, topmargin)
                topmargin = CInt(topmargin + tmpWidth)
                ' nroPagina and copias are class-level, so this line shows the running page number
                ' and copy number of the current job.
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, prfont3, Brushes.Black, cla, topmargin)
                '''''''''Aqui termina el enzabezado de la factura '''
                topmargin = 40
                ' The "COPIA" stamp uses the current time when printed. The document date line
                ' above uses InicioCarga.FechaDocumento instead.
                e.Graphics.DrawString("COPIA " & Now, printFontheading, drawBrush, 35, topmargin) '''Aqui se procede a poner el encabezado de la empresa''''
                topmargin = 60
                e.Graphics.DrawString(ApellidoNo, prfont3, Brushes.Black, 35, topmargin)
                topmargin = CInt(topmargin + tmpWidth)
                e.Graphics.DrawString(direccion, prfont3, Brushes.Black, 35, topmargin)
                topmargin = CInt(topmargin + tmpWidth)
                e.Graphics.DrawString("(" & codpostal1 & ") " & localidad & " " & provincia, prfont3, Brushes.Black, 35, topmargin)
                topmargin = CInt(topmargin + tmpWidth)
                e.Graphics.DrawString("Tél: " & Telefono, prfont3, Brushes.Black, 35, topmargin)
                topmargin = CInt(topmargin + tmpWidth)
                e.Graphics.DrawString("Email: " & MailRetorno, prfont3, Brushes.Black, 35, topmargin)




                If My.Settings.MatrizPuntosTickets = False Then
                    ' These frames are fixed: business data from y 20 to 170, supplier from 170 to
                    ' 230, payment from 230 to 290, and the column header strip from 290 to 310.
                    ' Three footer strips run from letra - 70 to letra - 10.
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, TamanoRect - 40, 150) ' imprime cuadrado de los datos de la empresa 
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, TamanoRect - 40, 60)  ''/marco los datos de cliente
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, TamanoRect - 40, 60)  ''/marco los datos de forma de pago
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, TamanoRect - 40, 20) ' lo relleno
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, TamanoRect - 40, 20) ' imprime cuadrado del codigo,det.cant,precio,total ,subtotal,etc
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, letra - 70, TamanoRect - 40, 20) ' lo relleno
                    e.Graphics.DrawRectangle(Pens.Black, 20, letra - 70, TamanoRect - 40, 20) ' marco para el cuadro de total
                    e.Graphics.DrawRectangle(Pens.Black, 20, letra - 50, TamanoRect - 40, 20) ' marco para el numero de operacion
                    e.Graphics.DrawRectangle(Pens.Black, 20, letra - 30, TamanoRect - 40, 20) ' la trama del pago
                End If

                ' The supplier strings are reset on each page so that nothing carries over from
                ' the previous call.
                direccioncliente = ""
                nombrevendedor = ""
                departamento1 = ""
                nrocuitproveedor = ""
                piso1 = ""
                pais1 = ""
                TipoDocumento1 = ""
                Observaciones = ""
                localidadcliente = ""
                provinciacliente = ""
                tipoivaproveedor = ""

                ''''''''''''''''''''''''''''''''''''''''''''


                If Proveedores.Text <> "" Then
                    ' Proveedores.Text must be numeric, because a non-numeric value throws here
                    ' and the Catch ends the job. The call reuses localidad, provincia, Telefono,
                    ' MailRetorno and pais, which were already printed in the header.
                    BuscarPoveedores(CType(Proveedores.Text, Integer), nomcliente, nombrevendedor, direccioncliente, localidad, provincia, Telefono, departamento1, nrocuitproveedor, piso1, MailRetorno, localidadcliente, TipoDocumento1, Observaciones, provinciacliente, tipoivaproveedor, pais)


                    topmargin = 175  ''para imprimir datos del cliente
                    e.Graphics.DrawString("Proveedor: " & Proveedores.Text & " " & nomcliente & " Nombre Contacto: " & nombrevendedor, FontMedioGrande, drawBrush, 35, topmargin)
                    topmargin = CInt(topmargin + tmpWidth)

                    e.Graphics.DrawString(My.Settings.IT & ": " & nrocuitproveedor & "  Cond. " & My.Settings.IVA & ": " & tipoivaproveedor, FontMedioGrande, drawBrush, 35, topmargin)
                    topmargin = CInt(topmargin + tmpWidth)
                    e.Graphics.DrawString("Domicilio: " & direccioncliente & "  Localidad: " & localidad & " Provincia: " & provincia, FontMedioGrande, drawBrush, 35, topmargin)
                    topmargin = CInt(topmargin + tmpWidth)


                    topmargin = CInt(topmargin + tmpWidth)
                    topmargin = CInt(topmargin + tmpWidth)

                End If



                ' The note always goes at 175 plus five header line steps, whether or not a
                ' supplier block was printed.
                topmargin = CInt(175 + (5 * tmpWidth)) '''para imprimir datos del cliente
                ' The note text comes from the Observaciones field of the first payment row.
                e.Graphics.DrawString("Nota:" & PagoRows(0)("Observaciones"), prfont3, drawBrush, 40, topmargin) '''' puede ser hasta 73 caracteres



                e.Graphics.DrawString("puntodeventa.example", printFont, drawBrush, TamanoRect - 150, letra - 10)

                ' Type 1 selects the tax-itemized layout with eight columns. Any other type uses
                ' five columns with no tax breakdown.
                If InicioCarga.TipoDocImpreso = 1 Then


                    ''''''comienza la parte del detalle 'articulos de una factura'''''''
                    topmargin = 295
                    e.Graphics.DrawString("Codigo", prfont2, drawBrush, 30, topmargin)
                    e.Graphics.DrawString("Descripcion", prfont2, drawBrush, 160, topmargin)

                    ' Numeric headings are offset by Letra2 so that they line up with the values
                    ' drawn in each row.
                    e.Graphics.DrawString("Cantidad", prfont2, drawBrush, 165 + Letra2, topmargin)
                    e.Graphics.DrawString("Precio/U", prfont2, drawBrush, 190 + Letra2, topmargin)
                    e.Graphics.DrawString("SubTotal", prfont2, drawBrush, 240 + Letra2, topmargin)
                    e.Graphics.DrawString(My.Settings.IVA & "%", prfont2, drawBrush, 320 + Letra2, topmargin)
                    e.Graphics.DrawString("Subtotal " & My.Settings.IVA, prfont2, drawBrush, 380 + Letra2, topmargin)

                    e.Graphics.DrawString("Total con " & My.Settings.IVA, prfont2, drawBrush, 460 + Letra2, topmargin)

                    topmargin = CInt(topmargin + tmpHeight)


                Else 'Empieza acá la impresion del ticket de un ingreso o egreso
                    topmargin = 295
                    e.Graphics.DrawString("Codigo", prfont2, drawBrush, 30, topmargin)
                    e.Graphics.DrawString("Descripcion", prfont2, drawBrush, 160, topmargin)
                    e.Graphics.DrawString("Cantidad", prfont2, drawBrush, Letra2 + 320, topmargin)
                    e.Graphics.DrawString("Precio/U", prfont2, drawBrush, Letra2 + 390, topmargin)
                    e.Graphics.DrawString("SubTotal", prfont2, drawBrush, Letra2 + 470, topmargin)

                    topmargin = CInt(topmargin + tmpHeight)

                End If

            End If
            ' Grid rows take their price and tax rate from CajadbDatatable at the same index n, so
            ' its row order must match DataGrid1.
            CajadbAdapter.Fill(CajadbDatatable)
            impo = 0
            cantidadvta = 0
            preciounitario2 = 0
            cantidadtotal = 0
            auxvta = "" 'para el codigo de barra
            descripcionvta = "" 'para la descripcion
            preciounitario = 0
            Aplicaciva = 0
            IncluyeIva = 0
            laletradetipodeprecio = vbNullChar
            ' Detail rows start at y 315, just below the column header strip.
            topmargin = 315
            ' The loop resumes at linea, the class-level cursor left by the previous page. With no
            ' rows, nothing is drawn and the footer follows.
            For n = CLng(linea) To nrodocumentoencontrado - 1
                If InicioCarga.Presupuesto = True Or ReImprime = True Then
                    ' The first character of codoperacion is the sign code that decides whether
                    ' the row adds to or subtracts from the totals.
                    laletradetipodeprecio = CChar(Mid(HistoricodbDatatable.Rows(n)("codoperacion").ToString, 1, 1))
                    auxvta = HistoricodbDatatable.Rows(n)("CodBarras").ToString
                    If InicioCarga.TipoDocImpreso = 1 Then
                        ' Descriptions are cut to MC - 15 characters in the tax layout and to MC +
                        ' 10 in the other layout, where there is more room.
                        descripcionvta = Mid(HistoricodbDatatable.Rows(n)("Descripcion").ToString.ToLower, 1, MC - 15)
                    Else
                        descripcionvta = Mid(HistoricodbDatatable.Rows(n)("Descripcion").ToString.ToLower, 1, MC + 10)
                    End If
                    cantidadvta = CDec(HistoricodbDatatable.Rows(n)("Unidades").ToString)
                    preciounitario = CDec(HistoricodbDatatable.Rows(n)("PrecioUnitario"))
                    IncluyeIva = CDec(HistoricodbDatatable.Rows(n)("IVA"))
                Else
                    laletradetipodeprecio = CChar(Mid(CajaVentas.DataGrid1.Rows(n).Cells("codprecio").Value.ToString, 1, 1))
                    auxvta = CajaVentas.DataGrid1.Rows(n).Cells("CodBarras").Value.ToString
                    If InicioCarga.TipoDocImpreso = 1 Then
                        descripcionvta = Mid(CajaVentas.DataGrid1.Rows(n).Cells("Descripcion").Value.ToString.ToLower, 1, MC - 15)
                    Else
                        descripcionvta = Mid(CajaVentas.DataGrid1.Rows(n).Cells("Descripcion").Value.ToString.ToLower, 1, MC + 10)
                    End If
                    cantidadvta = CDec(CajaVentas.DataGrid1.Rows(n).Cells("Cantidad").Value.ToString)
                    preciounitario = CDec(CajadbDatatable.Rows(n)("PrecioUnitario"))
                    IncluyeIva = CDec(CajadbDatatable.Rows(n)("IVA"))
                End If

                '''''''''''''''''
                e.HasMorePages = False
                ''''''''''''' Aqui comienza a llenar los datos ''''''''''''''''''''''''
                If My.Settings.MatrizPuntosTickets = False Then
                    ' Each row gets a 14-unit frame, while the rows themselves advance by
                    ' tmpHeight.
                    e.Graphics.DrawRectangle(Pens.Black, 20, topmargin, TamanoRect - 40, 14)
                End If

                If InicioCarga.TipoDocImpreso = 1 Then
                    e.Graphics.DrawString(auxvta, prfont2, drawBrush, 25, topmargin)
                    e.Graphics.DrawString(descripcionvta, prfont2, drawBrush, 40 + (Letra2 / 2), topmargin)
                    e.Graphics.DrawString(cantidadvta, prfont2, drawBrush, 140 + Letra2, topmargin)
                    ' The tax is taken out of the stored price. Example: 121 at a rate of 21 gives
                    ' 121 / 1.21 = 100.
                    preciounitario2 = preciounitario / (1 + (IncluyeIva / 100))
                    e.Graphics.DrawString(Format(preciounitario2, "C" & InicioCarga.D), prfont2, drawBrush, 180 + Letra2, topmargin)

                    ' With 2 units, impo = 2 × 100 = 200, which is the net amount of the row.
                    impo = cantidadvta * preciounitario2

                    ' "+" and "C" add to the total and "-" and "B" subtract from it. Any other
                    ' code still prints the row but leaves TotalNeto unchanged.
                    Select Case laletradetipodeprecio
                        Case "+"
                            TotalNeto = TotalNeto + impo
                        Case "-"
                            TotalNeto = TotalNeto - impo
                        Case "B"
                            TotalNeto = TotalNeto - impo
                        Case "C"
                            TotalNeto = TotalNeto + impo
                    End Select

                    e.Graphics.DrawString(Format(impo, "C" & InicioCarga.D), prfont2, drawBrush, 260 + Letra2, topmargin)
                    e.Graphics.DrawString(Format(IncluyeIva, "00.00"), prfont2, drawBrush, 350 + Letra2, topmargin)
                    ' The row tax is the gap between the gross and net unit prices times the
                    ' quantity: (121 - 100) × 2 = 42.
                    cantidadtotal = (preciounitario - (preciounitario / (1 + (IncluyeIva / 100)))) * cantidadvta
                    e.Graphics.DrawString(Format(cantidadtotal, "C" & InicioCarga.D), prfont2, drawBrush, 410 + Letra2, topmargin)
                    ' The last column is the gross row total, 121 × 2 = 242 in the same example.
                    e.Graphics.DrawString(Format((preciounitario * cantidadvta), "C" & InicioCarga.D), prfont2, drawBrush, 490 + Letra2, topmargin)

                    e.Graphics.DrawString(laletradetipodeprecio, prfont2, drawBrush, 480 + Letra2, topmargin)

                    Select Case laletradetipodeprecio
                        Case "+"
                            TotalIVA = TotalIVA + cantidadtotal
                        Case "-"
                            TotalIVA = TotalIVA - cantidadtotal
                        Case "B"
                            TotalIVA = TotalIVA - cantidadtotal
                        Case "C"
                            TotalIVA = TotalIVA + cantidadtotal
                    End Select
                Else 'Inicio impresion del ticket de ingreso y egreso
                    e.Graphics.DrawString(auxvta, prfont2, drawBrush, 25, topmargin)
                    e.Graphics.DrawString(Mid(descripcionvta.ToString.ToLower, 1, MC + 200), prfont2, drawBrush, 160, topmargin)
                    e.Graphics.DrawString(cantidadvta, prfont2, drawBrush, (Letra2) + 340, topmargin)
                    If InicioCarga.TipoDocImpreso = 1 Then ' La impresion se ha hecho con IVA
                        preciounitario2 = preciounitario / (1 + (IncluyeIva / 100))
                    Else
                        ' Within this branch TipoDocImpreso is never 1, so the stored price is
                        ' used unchanged as the unit price.
                        preciounitario2 = preciounitario
                    End If
                    e.Graphics.DrawString(Format(preciounitario2, "0.00"), prfont2, drawBrush, (Letra2) + 390, topmargin)
                    impo = cantidadvta * preciounitario2
                    ' Example: price 121, rate 21 and 2 units give impo 242 and tax 42, so 200
                    ' goes into TotalNeto and 42 into TotalIVA.
                    cantidadtotal = ((preciounitario - (preciounitario / (1 + (IncluyeIva / 100)))) * cantidadvta)

                    ' impo includes the tax here, so the net total takes it without its tax.
                    Select Case laletradetipodeprecio
                        Case "+"
                            TotalNeto = TotalNeto + (impo - cantidadtotal)
                        Case "-"
                            TotalNeto = TotalNeto - (impo - cantidadtotal)
                        Case "B"
                            TotalNeto = TotalNeto - (impo - cantidadtotal)
                        Case "C"
                            TotalNeto = TotalNeto + (impo - cantidadtotal)
                    End Select

                    e.Graphics.DrawString(Format(impo, "0.00"), prfont2, drawBrush, (Letra2) + 470, topmargin)
                    Select Case laletradetipodeprecio
                        Case "+"
                            TotalIVA = TotalIVA + cantidadtotal
                        Case "-"
                            TotalIVA = TotalIVA - cantidadtotal
                        Case "B"
                            TotalIVA = TotalIVA - cantidadtotal
                        Case "C"
                            TotalIVA = TotalIVA + cantidadtotal
                    End Select

                End If
                ' contador counts rows on this page only, while linea is the position in the whole
                ' document and survives between calls.
                contador = contador + 1
                topmargin = CInt(topmargin + tmpHeight)
                linea = linea + 1


                ' The page breaks 75 units above the bottom, because the footer boxes start at
                ' letra - 70, or after LineasPorPagina rows. linea has already been advanced, so the
                ' next page resumes at the following row.
                If (topmargin >= (letra - 75) Or contador >= LineasPorPagina) And linea < nrodocumentoencontrado Then '2 cuatro filas libres se necesitan 
                    contador = 0
                    flag = True
                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina + 1 & "...", printFontheading, drawBrush, TamanoRect - 160, letra - 47)

                    Exit For

                End If

            Next n
            ' The footer text starts at letra - 65, inside the first footer strip.
            topmargin = letra - 65

            '''''''''''''''''''''''''''''''''' inicio del pie de pagina ''''''''''''''''
            If linea >= nrodocumentoencontrado Then
                ' The totals are printed with the sign flipped, so rows coded "-" or "B" show as
                ' positive. Example: one "-" row with net 200 leaves TotalNeto at -200 and prints
                ' 200. The totals appear only once the last row has been printed.
                e.Graphics.DrawString("Total Neto :" & Format(-(TotalNeto), ("C" & InicioCarga.D)), printFontheading, drawBrush, 35, topmargin)
                topmargin = CInt(topmargin + (tmpHeight + 5))
                ''Para el total de IVA
                e.Graphics.DrawString("Total " & My.Settings.IVA & " :" & Format(-(TotalIVA), "C" & InicioCarga.D), printFontheading, drawBrush, 35, topmargin)
                topmargin = CInt(topmargin + (tmpHeight + 5))
                ''Para el total de iva mas el total
                e.Graphics.DrawString("Total :" & Format(-(TotalNeto + TotalIVA), "C" & InicioCarga.D), printFontheading, drawBrush, 35, topmargin)
                topmargin = CInt(topmargin + (tmpHeight + 5))
                'Por las dudas si se cobra con cheques
                For i = 0 To PagoRows.Length - 1
                    ' After this loop, Recargo, Bonificacion and DevEnv hold the values of the
                    ' last payment row, with any value not above 0 replaced by 0.
                    Recargo = IIf(PagoRows(i)("Recargo") > 0, PagoRows(i)("Recargo"), 0)
                    Bonificacion = IIf(PagoRows(i)("Bonificacion") > 0, PagoRows(i)("Bonificacion"), 0)
                    DevEnv = IIf(PagoRows(i)("DevEnvases") > 0, PagoRows(i)("DevEnvases"), 0)
                Next


                ' Payment lines restart at the footer top but at x 380, so they sit beside the
                ' totals printed at x 35.
                topmargin = letra - 65
                ' Imprimo las distintas formas de pago
                ' primero recorro el arreglo para ver si se trata de otras formas de pagos
                For j = 0 To PagoRows.Length - 1
                    ' The type code, amount and name of each payment row are copied into slot j of
                    ' the class-level arrays.
                    Tpago(j) = CByte(PagoRows(j)("CodTipoPago"))
                    Pagos(j) = PagoRows(j)("Pago")
                    TpagoCadena(j) = (PagoRows(j)("TiposDePago")).ToString
                Next
                Vuelto = 0
                For i2 = 0 To PagoRows.Length - 1
                    ' Vuelto is the sum of the change amounts across all payment rows.
                    Vuelto = Vuelto + PagoRows(i2)("Vuelto")
                Next
                TipoPago2 = 0
                ' One line for each of slots 0 to 2 whose type is above 0, with that payment's own
                ' amount, sign flipped like the totals.
                Do


                    If Tpago(TipoPago2) > 0 Then
                        e.Graphics.DrawString(TpagoCadena(TipoPago2) & " " & Format(-Pagos(TipoPago2), "C" & InicioCarga.D), printFontheading, drawBrush, 380, topmargin)
                        topmargin = CInt(topmargin + (tmpHeight + 5))
                    End If
                    TipoPago2 = CByte(TipoPago2 + 1)
                Loop Until TipoPago2 > 2 'es para corregir


                topmargin = letra - 10

                ' The balance is considered when any of the first three payment slots has type 2,
                ' when InicioCarga.Cliente is set, or when a supplier name was found.
                If Tpago(2) = 2 Or Tpago(1) = 2 Or Tpago(0) = 2 Or InicioCarga.Cliente > 0 Or nomcliente <> "" Then

                    ' When Proveedores.Text is empty the balance line is skipped.
                    If Proveedores.Text <> "" AndAlso SaldoProveedor(CInt(Proveedores.Text)) > 0 Then
                        ' Val reads only a dot as the decimal separator, so commas are replaced
                        ' first. Example: "1234,5" becomes 1234.5 before formatting.
                        e.Graphics.DrawString("Su Saldo en Cuenta Corriente es: " & Format(Val(SaldoProveedor(CInt(Proveedores.Text)).ToString.Replace(",", ".")), "C" & InicioCarga.D), printFontheading, drawBrush, 35, topmargin)
                    End If
                End If

                If InicioCarga.Presupuesto = True Or ReImprime = True Then
                    ' In reprint or budget mode, the article count (sign flipped) and TotalCompra
                    ' from the first payment row are printed in red beside the totals.
                    articulostotales = CSng(PagoRows(0)("CantArticulos"))
                    e.Graphics.DrawString("Artículos :" & Format(-articulostotales, "0.000"), printFontheading, Brushes.Red, TamanoRect - 270, letra - 65)
                    e.Graphics.DrawString("Total : $ " & Format(PagoRows(0)("TotalCompra"), "0.00"), printFontheading, Brushes.Red, TamanoRect - 155, letra - 65)

                Else
                    MsgBox("Error")
                    ' In this mode the count and total are copied from the CajaVentas controls,
                    ' and NumTicket takes the current sale number.
                    e.Graphics.DrawString(CajaVentas.ContadorArticulos.Texto.ToString, printFontheading, Brushes.Red, TamanoRect - 270, letra - 65)
                    e.Graphics.DrawString(CajaVentas.Totalizador.Texto.ToString, printFontheading, Brushes.Red, TamanoRect - 155, letra - 65)
                    NumTicket = CStr(InicioCarga.NroVenta)
                End If

            End If

            ' After the last page of the first pass, copias is 0, so everything is rewound and the
            ' document prints again from row 0 as a second copy. Exit Sub skips the page-break
            ' handling below.
            If linea >= nrodocumentoencontrado And copias < 1 Then '' lo siento pero esta sección no se toca
                copias = copias + 1
                linea = 0
                nroPagina = 1
                TotalNeto = 0
                TotalIVA = 0
                e.HasMorePages = True
                Exit Sub
            End If
            ' flag is set only when the loop stopped early for a page break. linea is kept so that
            ' the next page continues from the following row.
            If flag Then
                e.HasMorePages = True
                nroPagina = nroPagina + 1
            Else
                e.HasMorePages = False

                ' This is the end of the job: the row cursor, page number, copy count and totals
                ' are reset for the next print.
                linea = 0
                copias = 1
                nroPagina = 1
                TotalNeto = Nothing
                TotalIVA = Nothing

            End If

        Catch ex As Exception
            ' On an error, the job stops and the message is shown. linea, nroPagina and copias
            ' keep whatever values they had reached.
            e.HasMorePages = False
            MsgBox(ex.Message)

        Finally
            ' These drawing objects are created on every call, so they are disposed on every call.
            ' Disposing primera also releases the logo file that Image.FromFile holds open.
            printFontheading.Dispose()
            drawBrush.Dispose()
            printFont.Dispose()
            prfont2.Dispose()
            prfont3.Dispose()
            FontMedioGrande.Dispose()
            formatoTexto.Dispose()
            If primera IsNot Nothing Then primera.Dispose()
            If backBrush IsNot Nothing Then backBrush.Dispose()
            If attributes1 IsNot Nothing Then attributes1.Dispose()
        End Try


    End Sub

End Class
