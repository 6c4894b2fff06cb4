' Draws one page of a purchase printout each time the print engine raises a page event, and asks
' for further pages until every item has been printed. Each page gets a header with the logo or
' title text, business data from BuscarConfiguracionComercio and the supplier from
' BuscarPoveedores. Then come item rows, taken from HistoricodbDatatable or from the CajaCompras
' grid, with prices read from CajadbDatatable. The last page adds totals and payments from
' PagoRows. State shared with the rest of the form carries progress between page events: linea
' (next item), nroPagina, copias, TotalNeto and TotalIVA. PagoRows must hold at least one row
' before printing starts, and the method resets that state itself when the job ends.
Option Explicit On

Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Drawing
Imports PVentasNet.ModuloImpresion
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math



Partial Public Class VisorPagosCompras
    Inherits System.Windows.Forms.Form

    Public Sub ImprimeABCX(ByVal e As PrintPageEventArgs)
        ' A TipoDocImpreso of 9 hands the whole page to ImprimeABCXReimpresionNotaDeCredito, so
        ' none of the layout below runs for it.
        If InicioCarga.TipoDocImpreso = 9 Then
            ImprimeABCXReimpresionNotaDeCredito(e)
            Exit Sub
        End If
        Dim n As Integer
        Dim FontBoldTitulo As New Font("arial", 10, FontStyle.Bold)
        Dim fontPie As New Font("arial", 7, FontStyle.Regular)
        Dim MyBrush As New SolidBrush(Color.Black)
        Dim FontPrecio As New Font("arial", 9, FontStyle.Bold)
        ' The item font size comes from the TamañoFuente setting and is rounded to whole points by
        ' CInt, so 8.5 becomes 8 (banker's rounding).
        Dim FontCant As New Font("arial", CInt(My.MySettings.Default.TamañoFuente.SizeInPoints), FontStyle.Regular)
        Dim FontNeto As New Font("arial", 10, FontStyle.Regular)
        Dim Lmargin, Tmargin As Single
        Dim CantChars As Integer
        Tmargin = e.MarginBounds.Top
        Lmargin = e.MarginBounds.Left
        Dim Cadena As String = ""
        Dim descuentoRecargo As String
        ' Tamaño divides the usable page height: 1 is a full sheet and 2 is half a sheet.
        ' hojaCompleta is subtracted from that height, and CalcMargenIzq becomes the maximum
        ' number of item rows per page in the break test inside the item loop.
        Dim Tamaño As Integer = 1
        Dim CalcMargenIzq As Integer = 0
        Dim hojaCompleta As Integer = 15
        Dim sizeletra As Integer = CInt(My.MySettings.Default.TamañoFuente.SizeInPoints)

        Dim NroItemsPorHoja As Integer = 0
        ' The item count comes from the same source the loop reads: stored history rows when
        ' Presupuesto or ReImprime is set, otherwise the live grid rows of CajaCompras.
        If InicioCarga.Presupuesto = True Or ReImprime = True Then
            NroItemsPorHoja = HistoricodbDatatable.Rows.Count
        Else
            NroItemsPorHoja = CajaCompras.DataGrid1.RowCount
        End If


        If My.MySettings.Default.Apaisada Then
            CalcMargenIzq = 18
            hojaCompleta = 50
        Else
            If My.MySettings.Default.MediaHoja Then
                'Comparar si cabe en la mitad
                If NroItemsPorHoja <= (20 - CInt(sizeletra)) Then
                    Tamaño = 2
                    CalcMargenIzq = 9
                    hojaCompleta = 15
                Else
                    CalcMargenIzq = 30
                    hojaCompleta = 50
                End If
            Else
                CalcMargenIzq = 30
                hojaCompleta = 50
            End If
        End If
        Tmargin = e.MarginBounds.Top
        n = 0
        Dim MaxW As Integer = e.PageSettings.Bounds.Width - 15
        ' With a page height of 1100 on a half sheet, MaxH = 1100 / 2 - 15 = 535. On a full sheet
        ' it is 1100 - 50 = 1050. The footer bands and totals are all placed relative to MaxH.
        Dim MaxH As Integer = CInt(e.PageSettings.Bounds.Height / Tamaño - hojaCompleta)
        Dim heightText As Single = FontCant.GetHeight(e.Graphics)
        Dim heightPrecio As Single = FontPrecio.GetHeight(e.Graphics)
        CantChars = My.MySettings.Default.MC
        Dim FontLetraCantidad As Integer = CInt(FontCant.SizeInPoints / 2)
        ' Column offsets move right in proportion to the configured description width MC. For
        ' example, MC = 40 with a 9-point font gives CInt(4.5) = 4 (banker's rounding) and
        ' MargenColumnas = 160.
        Dim MargenColumnas As Integer = CantChars * FontLetraCantidad
        ' PosX starts at the page centre and is used to centre the logo and the document-letter
        ' box. A width of 850 gives MaxW 835 and PosX CInt(417.5) = 418.
        Dim PosX As Integer = CInt(MaxW / 2)

        Dim DescrArt As String
        Dim totalOperacion As Decimal
        Dim cantidad As Decimal

        Dim articulos As Single

        Dim prec As Decimal
        Dim ivadescontado As Decimal
        Dim subIVAdescontado As Decimal
        Dim iva As Decimal

        Dim signo As Char

        Dim i As Long
        Dim nuevaPagina As Boolean = False

        Try
            ' n was set to 0 just above, so this header block runs on every page, not just the
            ' first.
            If n = 0 Then
                Dim ImagenLogo As System.Drawing.Image 'crea un objeto de tipo imagen
                ImagenLogo = Nothing

                ' An image logo is used only when SeleccionLogo is on and ImagenLogo.tmp exists in
                ' the application folder. Otherwise the code falls back to text drawn from the
                ' settings.
                If My.MySettings.Default.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then

                    ImagenLogo = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(ImagenLogo) Then

                        e.Graphics.DrawImage(ImagenLogo, PosX - 150, 50, 300, 100)
                        If My.MySettings.Default.MarcadeAgua Then

                            Dim atributes As New ImageAttributes
                            ' In this color matrix the fourth row scales alpha to 0.5 and the last
                            ' row adds 0.5 to red, green and blue, so the watermark copy of the
                            ' logo is lighter and half transparent.
                            Dim matrixItems As Single()() = { _
                                New Single() {1, 0, 0, 0, 0}, _
                                  New Single() {0, 1, 0, 0, 0}, _
                                  New Single() {0, 0, 1, 0, 0}, _
                                  New Single() {0, 0, 0, 0.5F, 0}, _
                                  New Single() {0.5F, 0.5F, 0.5F, 0, 0}}
                            Dim colorMatrix As New ColorMatrix(matrixItems)
                            atributes.SetColorMatrix(colorMatrix, ColorMatrixFlag.[Default], ColorAdjustType.[Default])
                            Dim width As Integer = ImagenLogo.Width
                            Dim height As Integer = ImagenLogo.Height

                            Dim Ypos As Integer = CInt(e.PageBounds.Height / 6)

                            ' The watermark is stretched over the item area, starting one sixth of
                            ' the page height plus 150 down and ending 250 above the bottom of
                            ' that area.
                            e.Graphics.DrawImage(ImagenLogo, New Rectangle(40, Ypos + 150, MaxW - 75, MaxH - Ypos - 250), 0, 0, width, height, GraphicsUnit.Pixel, atributes)
                        End If
                    End If
                Else
                    If My.MySettings.Default.SeleccionLogo = False Then
                        If My.MySettings.Default.Logo <> "" And Not IsNothing(My.MySettings.Default.FuenteLogo) Then
                            Dim b As Brush = New SolidBrush(My.MySettings.Default.ColorLogoFore)
                            ' The text logo is centred roughly by moving left half its character
                            ' count times the font size in points, so the centring is only
                            ' approximate.
                            e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, b, CSng(PosX - (My.MySettings.Default.Logo.Length / 2) * My.MySettings.Default.FuenteLogo.SizeInPoints), 80)
                        Else
                            e.Graphics.DrawString(NOMBREPrograma, FontBoldTitulo, MyBrush, CSng(PosX - (NOMBREPrograma.Length / 2) * FontBoldTitulo.SizeInPoints), 100)
                            ' This height adjustment is overwritten by the fixed Tmargin = 40 a
                            ' few lines down.
                            Tmargin = CInt(Tmargin + heightText)
                        End If
                    End If
                End If

                Dim RSocial, Domicilio, Localidad, Provincia, CodigoPostal, Telefono, Website, TipoDocumento, NCFTexto As String
                Dim CUIT, IB, Email, LeyendaFiscal As String
                Dim CondicionIVATexto, IVAResponsable, IVADefaultTexto As String
                RSocial = ""
                Domicilio = ""
                Localidad = ""
                Provincia = ""
                CodigoPostal = ""
                Telefono = ""
                Website = ""
                CondicionIVATexto = ""
                IVAResponsable = ""
                CUIT = ""
                IB = ""
                Email = ""
                NCFTexto = ""
                LeyendaFiscal = ""

                BuscarConfiguracionComercio(RSocial, Domicilio, Localidad, Provincia, CodigoPostal, Telefono, CondicionIVATexto, CUIT, IB, Email, LeyendaFiscal, Website, IVAResponsable, NCFTexto)

                Tmargin = 40

                If Not My.MySettings.Default.MatrizPuntosTickets Then
                    ' This small box at the top centre frames the document letter drawn below it.
                    ' Dot-matrix mode (MatrizPuntosTickets) leaves out all boxes and bands.
                    e.Graphics.DrawRectangle(Pens.Black, PosX - 15, 20, 25, 25)
                End If

                Dim CodRecDoc As Char = Nothing
                ' CByte throws for values outside 0 to 255. The outer Catch then shows the message
                ' and ends the print job.
                Dim TipoComprob As Byte = CByte(InicioCarga.TipoDocImpreso)
                DocumentosCajadbDataTable.Clear()
                DocumentosCajadbAdapter.Fill(DocumentosCajadbDataTable)
                ' The document types are reloaded on every page, and the row whose Codigo matches
                ' the printed type supplies the letter and the title. With no match the title
                ' falls back to "Ticket" and the letter stays Nothing.
                DocRows = DocumentosCajadbDataTable.Select("Codigo =" & TipoComprob)

                If DocRows.Length > 0 Then
                    Try
                        ' A missing or empty TipoFactura makes CChar fail, and the empty Catch
                        ' leaves the letter as Nothing, so the box prints blank.
                        CodRecDoc = CChar(DocRows(0).Item("TipoFactura"))
                    Catch
                    End Try
                Else
                    CodRecDoc = Nothing
                End If

                e.Graphics.DrawString(CStr(CodRecDoc), FontBoldTitulo, Brushes.Black, PosX - 10, Tmargin - 15)
                TipoDocumento = If(DocRows.Length > 0, CStr(DocRows(0).Item("TipoDocumento")), "Ticket")

                ' From here the right-hand header column is drawn at a fixed 260 from the right
                ' edge, one line per heightPrecio.
                PosX = MaxW - 260

                e.Graphics.DrawString(TipoDocumento & " N°:" & My.MySettings.Default.NCF & "-" & Compra.Text, FontBoldTitulo, MyBrush, PosX, Tmargin)

                Tmargin = CInt(Tmargin + heightPrecio)
                ' PagoRows(0) is read here without a length check. An empty PagoRows raises an
                ' exception, which the outer Catch turns into a message and a cancelled job.
                e.Graphics.DrawString("Caja Nº " & PagoRows(0).Item("NroCaja") & " Nro. Empleado: " & PagoRows(0).Item("CodVendedor"), FontNeto, MyBrush, PosX, Tmargin)
                Tmargin = CInt(Tmargin + heightPrecio)
                e.Graphics.DrawString("Fecha: " & Format(InicioCarga.FechaDocumento, "dd/MM/yyyy") & "  Hora: " & Format(InicioCarga.FechaDocumento, "HH:mm:ss"), FontNeto, MyBrush, PosX, Tmargin)
                Tmargin = CInt(Tmargin + heightPrecio)
                e.Graphics.DrawString("Nro CUIT:" & CUIT, FontPrecio, Brushes.Black, PosX, Tmargin)
                Tmargin = CInt(Tmargin + heightPrecio)
                e.Graphics.DrawString("Ing. Brutos:" & IB, FontPrecio, Brushes.Black, PosX, Tmargin)
                Tmargin = CInt(Tmargin + heightPrecio)
                e.Graphics.DrawString("Cond. IVA:" & CondicionIVATexto & " " & IVAResponsable, FontPrecio, Brushes.Black, PosX, Tmargin)
                Tmargin = CInt(Tmargin + heightPrecio)

                e.Graphics.DrawString("Página Nro:" & CStr(nroPagina) & " Copia Nro: " & CStr(copias), FontPrecio, Brushes.Black, PosX, Tmargin)

                Tmargin = 40
                ' The left-hand header column restarts at y 40 and shows the copy marker with the
                ' current time and then the business data.
                e.Graphics.DrawString("COPIA " & CStr(Now), FontBoldTitulo, MyBrush, 35, Tmargin)
                Tmargin = 60
                e.Graphics.DrawString(RSocial, FontPrecio, Brushes.Black, 35, Tmargin)
                Tmargin = CInt(Tmargin + heightPrecio)
                e.Graphics.DrawString(Domicilio, FontPrecio, Brushes.Black, 35, Tmargin)
                Tmargin = CInt(Tmargin + heightPrecio)
                e.Graphics.DrawString("(" & CodigoPostal & ") " & Localidad & " " & Provincia, FontPrecio, Brushes.Black, 35, Tmargin)
                Tmargin = CInt(Tmargin + heightPrecio)
                e.Graphics.DrawString("Tél: " & Telefono, FontPrecio, Brushes.Black, 35, Tmargin)
                Tmargin = CInt(Tmargin + heightPrecio)
                e.Graphics.DrawString("Email: " & Email, FontPrecio, Brushes.Black, 35, Tmargin)

                If Not My.MySettings.Default.MatrizPuntosTickets Then
                    ' These fixed boxes frame the layout. The header spans y 20 to 170, then come
                    ' two 60-high bands for supplier and note, and a blue 20-high band at y 290
                    ' behind the column titles. Three 20-high footer bands start at MaxH - 70.
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, MaxW - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20 + 150, MaxW - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20 + 210, MaxW - 40, 60)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 20 + 270, MaxW - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20 + 270, MaxW - 40, 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, MaxH - 70, MaxW - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, MaxH - 70, MaxW - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, MaxH - 50, MaxW - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, MaxH - 30, MaxW - 40, 20)
                End If


                Dim EmailCliente, CUITCliente, domicilioCliente, nombreClienteTick, condIVACliente, NombreContacto, ContactoClienteTick, NCFCliente, CondIVATextoCliente, CondicionIVACliente As String

                domicilioCliente = ""
                NombreContacto = ""
                ContactoClienteTick = ""
                CUITCliente = ""
                CondIVATextoCliente = ""
                EmailCliente = ""
                nombreClienteTick = ""
                NCFCliente = ""
                condIVACliente = ""
                IVADefaultTexto = ""
                CondicionIVACliente = ""

                ' The supplier block appears only for a positive supplier code. It starts at y
                ' 175, inside the first 60-high band.
                If InicioCarga.Proveedor > 0 Then
                    BuscarPoveedores(InicioCarga.Proveedor, Cadena, NombreContacto, domicilioCliente, Localidad, Provincia, Telefono, ContactoClienteTick, CUITCliente, CondIVATextoCliente, Email, condIVACliente, nombreClienteTick, NCFCliente, IVADefaultTexto, CondicionIVACliente, NCFTexto)
                    Tmargin = 175
                    e.Graphics.DrawString("Proveedor: " & CStr(InicioCarga.Proveedor) & " " & Cadena & " Nombre Contacto: " & NombreContacto, FontNeto, MyBrush, 35, Tmargin)
                    Tmargin = CInt(Tmargin + heightPrecio)
                    e.Graphics.DrawString(My.MySettings.Default.IT & ": " & CUITCliente & "  Cond. " & My.MySettings.Default.IVA & ": " & CondicionIVACliente, FontNeto, MyBrush, 35, Tmargin)
                    Tmargin = CInt(Tmargin + heightPrecio)
                    e.Graphics.DrawString("Domicilio: " & domicilioCliente & "  Localidad: " & Localidad & " Provincia: " & Provincia, FontNeto, MyBrush, 35, Tmargin)
                    Tmargin = CInt(Tmargin + heightPrecio)
                    ' These two extra advances leave the position at 175 + 5 lines, the same spot
                    ' that is set explicitly below for the note.
                    Tmargin = CInt(Tmargin + heightPrecio)
                    Tmargin = CInt(Tmargin + heightPrecio)
                End If

                e.HasMorePages = False


                ' The note is placed at a fixed offset whether or not a supplier was printed, so
                ' it always sits in the second band.
                Tmargin = CInt(175 + (5 * heightPrecio))
                e.Graphics.DrawString("Nota:" & PagoRows(0).Item("Observaciones"), FontPrecio, MyBrush, 40, Tmargin)
                e.Graphics.DrawString("Dranorex.com.ar", fontPie, MyBrush, CInt(MaxW - 150), CInt(MaxH - 10))

                ' Type 1 documents get eight columns that split out tax (base price, IVA rate, tax
                ' amount, total with tax). Every other type gets five columns whose price is
                ' printed as stored.
                If InicioCarga.TipoDocImpreso = 1 Then
                    'Nueva forma de ordenar las columnas A y M
                    Tmargin = 295
                    e.Graphics.DrawString("Codigo", FontPrecio, MyBrush, 30, Tmargin)
                    e.Graphics.DrawString("Descripcion", FontPrecio, MyBrush, CSng(40 + (MargenColumnas / 2)), Tmargin)
                    e.Graphics.DrawString("Cantidad", FontPrecio, MyBrush, 120 + MargenColumnas, Tmargin)
                    e.Graphics.DrawString("Precio/U", FontPrecio, MyBrush, 180 + MargenColumnas, Tmargin)
                    e.Graphics.DrawString("SubTotal", FontPrecio, MyBrush, 260 + MargenColumnas, Tmargin)
                    e.Graphics.DrawString(My.MySettings.Default.IVA & "%", FontPrecio, MyBrush, 360 + MargenColumnas, Tmargin)
                    e.Graphics.DrawString("Subtotal " & My.MySettings.Default.IVA, FontPrecio, MyBrush, 410 + MargenColumnas, Tmargin)
                    e.Graphics.DrawString("Total con " & My.MySettings.Default.IVA, FontPrecio, MyBrush, 490 + MargenColumnas, Tmargin)

                    Tmargin = CInt(Tmargin + heightText)
                Else
                    Tmargin = 295
                    e.Graphics.DrawString("Codigo", FontPrecio, MyBrush, 30, Tmargin)
                    e.Graphics.DrawString("Descripcion", FontPrecio, MyBrush, 160, Tmargin)
                    e.Graphics.DrawString("Cantidad", FontPrecio, MyBrush, 320 + MargenColumnas, Tmargin)
                    e.Graphics.DrawString("Precio/U", FontPrecio, MyBrush, 390 + MargenColumnas, Tmargin)
                    e.Graphics.DrawString("SubTotal", FontPrecio, MyBrush, 470 + MargenColumnas, Tmargin)
                    Tmargin = CInt(Tmargin + heightText)
                End If

            End If

            CajadbDatatable.Clear()
            ' CajadbDatatable is refilled on every page because the grid branch reads unit price
            ' and IVA from it by row index. Its row order must therefore match the CajaCompras
            ' grid.
            CajadbAdapter.Fill(CajadbDatatable)
            descuentoRecargo = ""

            prec = 0
            cantidad = 0
            subIVAdescontado = 0
            signo = Nothing
            totalOperacion = 0
            iva = 0
            ivadescontado = 0
            DescrArt = ""

            ' Item rows always start at y 315, just under the blue column-title band.
            Tmargin = 315
            ' The loop resumes at the shared counter linea, so each page continues where the
            ' previous page event stopped.
            For i = linea To NroItemsPorHoja - 1

                If InicioCarga.Presupuesto = True Or ReImprime = True Then
                    ' Only the first character of the operation code is kept. It decides below
                    ' whether the row adds to or subtracts from the running totals.
                    signo = CChar(Mid(HistoricodbDatatable.Rows(CInt(i)).Item("codoperacion").ToString, 1, 1))
                    descuentoRecargo = HistoricodbDatatable.Rows(CInt(i)).Item("CodBarras").ToString
                    If InicioCarga.TipoDocImpreso = 1 Then
                        ' Type 1 leaves less room for the description (MC - 15 characters) because
                        ' of its extra tax columns. Other types allow MC + 10. An MC below 15
                        ' gives Mid a negative length, which it rejects with an exception.
                        DescrArt = Mid(HistoricodbDatatable.Rows(CInt(i)).Item("Descripcion").ToString.ToLower, 1, (CantChars - 15))
                    Else
                        DescrArt = Mid(HistoricodbDatatable.Rows(CInt(i)).Item("Descripcion").ToString.ToLower, 1, (CantChars + 10))
                    End If

                    cantidad = CType(HistoricodbDatatable.Rows(CInt(i)).Item("Unidades").ToString, Decimal)
                    prec = CType(HistoricodbDatatable.Rows(CInt(i)).Item("PrecioUnitario"), Decimal)
                    iva = CType(HistoricodbDatatable.Rows(CInt(i)).Item("IVA"), Decimal)

                Else
                    signo = CChar(Mid(CajaCompras.DataGrid1.Rows(CInt(i)).Cells("codprecio").Value.ToString, 1, 1))
                    descuentoRecargo = CajaCompras.DataGrid1.Rows(CInt(i)).Cells("CodBarras").Value.ToString
                    ' This truncation to CantChars is always replaced by one of the two
                    ' assignments that follow.
                    DescrArt = Mid(CajaCompras.DataGrid1.Rows(CInt(i)).Cells("Descripcion").Value.ToString.ToLower, 1, CantChars)
                    If InicioCarga.TipoDocImpreso = 1 Then
                        DescrArt = Mid(CajaCompras.DataGrid1.Rows(CInt(i)).Cells("Descripcion").Value.ToString.ToLower, 1, (CantChars - 15))
                    Else
                        DescrArt = Mid(CajaCompras.DataGrid1.Rows(CInt(i)).Cells("Descripcion").Value.ToString.ToLower, 1, (CantChars + 10))
                    End If
                    cantidad = CType(CajaCompras.DataGrid1.Rows(CInt(i)).Cells("Cantidad").Value.ToString, Decimal)

                    ' Price and IVA come from CajadbDatatable at the same index as the grid row,
                    ' not from the grid itself.
                    prec = CType(CajadbDatatable.Rows(CInt(i)).Item("PrecioUnitario"), Decimal)
                    iva = CType(CajadbDatatable.Rows(CInt(i)).Item("IVA"), Decimal)
                End If
                e.HasMorePages = False

                If InicioCarga.TipoDocImpreso = 1 Then
                    If Not My.MySettings.Default.MatrizPuntosTickets Then
                        ' The row frame is the text height rounded to whole units, so the outlines
                        ' of consecutive rows meet.
                        e.Graphics.DrawRectangle(Pens.Black, 20, Tmargin, CInt(MaxW - 40), Convert.ToSingle(Decimal.Round(CDec(heightText), 0)))
                    End If
                    e.Graphics.DrawString(descuentoRecargo, FontCant, MyBrush, 25, Tmargin)
                    e.Graphics.DrawString(DescrArt, FontCant, MyBrush, CSng(40 + (MargenColumnas / 2)), Tmargin)
                    e.Graphics.DrawString(CStr(cantidad), FontCant, MyBrush, 140 + MargenColumnas, Tmargin)

                    ' Stored prices include tax, so dividing by 1 + rate gives the net unit price.
                    ' For example, 121 at 21% gives 100, two units give 200 net, the tax is (121 -
                    ' 100) * 2 = 42, and the final column shows 242.
                    ivadescontado = prec / (1 + (iva / 100))
                    e.Graphics.DrawString(Format(ivadescontado, "C" & D), FontCant, MyBrush, 180 + MargenColumnas, Tmargin)
                    totalOperacion = (cantidad * ivadescontado)
                    ' "+" and "C" add the row to TotalNeto, while "-" and "B" subtract it. Rows
                    ' with any other sign are printed but leave the totals unchanged.
                    Select Case signo
                        Case "+"c
                            TotalNeto = TotalNeto + totalOperacion
                        Case "-"c
                            TotalNeto = TotalNeto - totalOperacion
                        Case "B"c
                            TotalNeto = TotalNeto - totalOperacion
                        Case "C"c
                            TotalNeto = TotalNeto + totalOperacion
                    End Select
                    e.Graphics.DrawString(Format(totalOperacion, "C" & D), FontCant, MyBrush, 260 + MargenColumnas, Tmargin)
                    e.Graphics.DrawString(Format(iva, "00.00"), FontCant, MyBrush, 350 + MargenColumnas, Tmargin)
                    subIVAdescontado = (prec - (prec / (1 + (iva / 100)))) * cantidad
                    e.Graphics.DrawString(Format(subIVAdescontado, "C" & D), FontCant, MyBrush, 410 + MargenColumnas, Tmargin)

                    e.Graphics.DrawString(Format(prec * cantidad, "C" & D), FontCant, MyBrush, 490 + MargenColumnas, Tmargin)

                    ' The sign character is printed just left of the total-with-tax column, so
                    ' credited rows can be told apart on paper.
                    e.Graphics.DrawString(CStr(signo), FontCant, MyBrush, 480 + MargenColumnas, Tmargin)

                    Select Case signo
                        Case "+"c
                            TotalIVA = TotalIVA + subIVAdescontado
                        Case "-"c
                            TotalIVA = TotalIVA - subIVAdescontado
                        Case "B"c
                            TotalIVA = TotalIVA - subIVAdescontado
                        Case "C"c
                            TotalIVA = TotalIVA + subIVAdescontado
                    End Select
                Else

                    If Not My.MySettings.Default.MatrizPuntosTickets Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, Tmargin, CInt(MaxW - 40), Convert.ToSingle(Decimal.Round(CDec(heightText), 0)))
                    End If

                    e.Graphics.DrawString(descuentoRecargo, FontCant, MyBrush, 25, Tmargin)
                    e.Graphics.DrawString(DescrArt.ToString, FontCant, MyBrush, 160, Tmargin)
                    e.Graphics.DrawString(CStr(cantidad), FontCant, MyBrush, 340 + MargenColumnas, Tmargin)
                    If InicioCarga.TipoDocImpreso = 1 Then
                        'precio
                        ivadescontado = prec / (1 + (iva / 100))
                    Else
                        ivadescontado = prec
                    End If

                    e.Graphics.DrawString(Format(ivadescontado, "0.00"), FontCant, MyBrush, 390 + MargenColumnas, Tmargin)
                    If InicioCarga.TipoDocImpreso = 9 Then
                        cantidad = -cantidad
                    End If
                    totalOperacion = (cantidad * ivadescontado)
                    Select Case signo
                        Case "+"c
                            TotalNeto = TotalNeto + totalOperacion
                        Case "-"c
                            TotalNeto = TotalNeto - totalOperacion
                        Case "B"c
                            TotalNeto = TotalNeto - totalOperacion
                        Case "C"c
                            TotalNeto = TotalNeto + totalOperacion
                    End Select


                    e.Graphics.DrawString(Format(totalOperacion, "0.00"), FontCant, MyBrush, 470 + MargenColumnas, Tmargin)

                    ' Tax is still accumulated into TotalIVA for non-type-1 documents, but only
                    ' type 1 prints it in the totals below.
                    subIVAdescontado = (prec - (prec / (1 + (iva / 100)))) * cantidad

                    Select Case signo
                        Case "+"c
                            TotalIVA = TotalIVA + subIVAdescontado
                        Case "-"c
                            TotalIVA = TotalIVA - subIVAdescontado
                        Case "B"c
                            TotalIVA = TotalIVA - subIVAdescontado
                        Case "C"c
                            TotalIVA = TotalIVA + subIVAdescontado
                    End Select

                End If

                ' n counts rows on this page, while linea counts rows across the whole job and is
                ' the value kept for the next page event.
                n = n + 1
                Tmargin = CInt(Tmargin + heightText)
                linea = linea + 1

                ' A page breaks when the next row would reach 75 above MaxH or the per-page row
                ' limit is hit, but only while items remain. On a half sheet (MaxH 535, limit 9)
                ' the 9-row limit is reached first.
                If (Tmargin >= MaxH - 75 Or n >= CalcMargenIzq) And linea < NroItemsPorHoja Then
                    n = 0
                    nuevaPagina = True
                    e.Graphics.DrawString("Sigue en Pagina " & CStr(nroPagina + 1) & "...", FontBoldTitulo, MyBrush, MaxW - 160, MaxH - 47)

                    ' Exit For leaves the totals block below unprinted, because linea is still
                    ' short of the item count.
                    Exit For
                End If
            Next

            Tmargin = CInt(MaxH - 65)

            ' Totals, payments and balances print only on the page where the last item was drawn.
            If linea >= NroItemsPorHoja Then

                e.Graphics.DrawString("Total Neto :" & Format(TotalNeto, "C" & D), FontBoldTitulo, MyBrush, 35, Tmargin)

                Tmargin = CInt(Tmargin + (heightPrecio + 5))
                If InicioCarga.TipoDocImpreso = 1 Then

                    e.Graphics.DrawString("Total " & My.MySettings.Default.IVA & " :" & Format(TotalIVA, "C" & D), FontBoldTitulo, MyBrush, 35, Tmargin)
                    Tmargin = CInt(Tmargin + (heightPrecio + 5))

                    e.Graphics.DrawString("Total :" & Format(CDec(TotalNeto + TotalIVA), "C" & D), FontBoldTitulo, MyBrush, 35, Tmargin)
                    Tmargin = CInt(Tmargin + (heightPrecio + 5))
                End If
                Dim ta As Integer

                'Recorremos la tabla de Cobros
                For ta = 0 To PagoRows.Length - 1

                    ' Each pass overwrites Recargo, Bonificacion and DevEnv, so the values of the
                    ' last payment row win. Zero or negative amounts become 0.
                    Recargo = CType(IIf(PagoRows(ta).Item("Recargo") > 0, PagoRows(ta).Item("Recargo"), 0), Decimal)
                    Bonificacion = CType(IIf(PagoRows(ta).Item("Bonificacion") > 0, PagoRows(ta).Item("Bonificacion"), 0), Decimal)
                    DevEnv = CType(IIf(PagoRows(ta).Item("DevEnvases") > 0, PagoRows(ta).Item("DevEnvases"), 0), Decimal)


                Next
                Tmargin = MaxH - 65

                ' Surcharge, discount and container-return lines form a second footer column at x
                ' 220, level with Total Neto, and each is drawn only when positive.
                If Recargo > 0 Then
                    e.Graphics.DrawString("Recargo... " & Format(Recargo, "C" & D), FontBoldTitulo, MyBrush, 220, Tmargin)
                    Tmargin = CInt(Tmargin + (heightPrecio + 5))
                End If
                If Bonificacion > 0 Then
                    e.Graphics.DrawString("Bonificacion... " & Format(Bonificacion, "C" & D), FontBoldTitulo, MyBrush, 220, Tmargin)
                    Tmargin = CInt(Tmargin + (heightPrecio + 5))

                End If
                If DevEnv > 0 Then
                    e.Graphics.DrawString("Dev.Envases... " & Format(DevEnv, "C" & D), FontBoldTitulo, MyBrush, 220, Tmargin)
                    Tmargin = CInt(Tmargin + heightPrecio)

                End If

                Tmargin = MaxH - 65
                ' The payment arrays are filled for every payment row, but the display loop below
                ' reads only the first three slots.
                For t As Integer = 0 To (PagoRows.Length - 1)
                    Tpago(t) = CType(PagoRows(t).Item("CodTipoPago"), Byte)
                    Pagos(t) = CType(PagoRows(t).Item("Pago"), Decimal)
                    TpagoCadena(t) = PagoRows(t).Item("TiposDePago").ToString
                Next
                Vuelto = 0
                ' Change is summed over all payment rows, unlike the surcharge fields above.
                For fv As Integer = 0 To (PagoRows.Length - 1)
                    Vuelto += PagoRows(fv).Item("Vuelto")
                Next


                ' A payment slot prints only when its payment-type code is positive. The amounts
                ' stack in a third column at x 380.
                For x As Byte = 0 To 2
                    If Tpago(x) > 0 Then
                        e.Graphics.DrawString(TpagoCadena(x) & " " & Format(Pagos(x), "C" & D), FontBoldTitulo, MyBrush, 380, Tmargin)
                        Tmargin = CInt(Tmargin + (heightPrecio + 5))
                    End If
                Next
                Tmargin = CInt(MaxH - 30)
                e.Graphics.DrawString("Su Vuelto... " & Format(Vuelto, "C" & D), FontBoldTitulo, MyBrush, MaxW - 160, Tmargin)
                Tmargin = CInt(MaxH - 10)
                ' The balance line is drawn only when the supplier's current-account balance is
                ' non-zero.
                If SaldoProveedor(InicioCarga.Proveedor) <> 0 Then
                    ' Val only accepts "." as the decimal separator, so a comma-formatted balance
                    ' such as "1234,5" is converted to "1234.5" first.
                    e.Graphics.DrawString("Su Saldo en Cuenta Corriente es: " & Format(Val(CStr(SaldoProveedor(InicioCarga.Proveedor)).Replace(",", ".")), "C" & D), FontBoldTitulo, MyBrush, 35, Tmargin)
                End If
                If InicioCarga.Presupuesto = True Or ReImprime = True Then
                    ' For stored documents, the item count and the total are read from the first
                    ' payment row, not recalculated from the printed items.
                    articulos = CSng(PagoRows(0).Item("CantArticulos"))
                    e.Graphics.DrawString("Artículos :" & Format(articulos, "0.000"), FontBoldTitulo, Brushes.Red, CInt(MaxW - 270), CInt(MaxH - 65))
                    e.Graphics.DrawString("Total : $ " & Format(PagoRows(0).Item("TotalCompra"), "0.00"), FontBoldTitulo, Brushes.Red, CInt(MaxW - 155), CInt(MaxH - 65))
                Else
                    MsgBox("Error")
                    ' For a live purchase, the item count and total are copied from the text of
                    ' two controls on the CajaCompras form.
                    e.Graphics.DrawString(CajaCompras.Articulos.Texto.ToString, FontBoldTitulo, Brushes.Red, CInt(MaxW - 270), CInt(MaxH - 65))
                    e.Graphics.DrawString(CajaCompras.JRBtnNet6.Texto.ToString, FontBoldTitulo, Brushes.Red, CInt(MaxW - 155), CInt(MaxH - 65))
                    NumTicket = CStr(InicioCarga.NroVenta)
                End If

            End If

            ' A finished first copy (copias below 1) restarts the job at item 0, page 1, with
            ' cleared totals, so the same document prints again as a second copy.
            If linea >= NroItemsPorHoja And copias < 1 Then
                copias = copias + 1
                linea = 0
                nroPagina = 1
                TotalNeto = 0
                TotalIVA = 0
                e.HasMorePages = True
                Exit Sub
            Else
                ' A page break asks for another page event and advances the page number. linea and
                ' the running totals are kept so the next page continues the sum.
                If nuevaPagina Then
                    e.HasMorePages = True
                    nroPagina += 1
                    Exit Sub
                End If
                e.HasMorePages = False
                linea = 0
                ' copias is left at 1 when the job ends, so a later job prints a second copy only
                ' if copias is set below 1 beforehand.
                copias = 1
                nroPagina = 1

                TotalNeto = 0
                TotalIVA = 0

            End If

        Catch ex As Exception
            ' Any error on a page ends the whole print job and shows its message. linea, nroPagina
            ' and the totals keep the values they had when the error occurred.
            e.HasMorePages = False
            MsgBox(ex.Message)
        End Try

    End Sub


End Class
