' Draws one page of a printed purchase voucher onto the Graphics of a PrintPageEventArgs. The
' header holds an image or text logo (optionally repeated as a faded watermark), the business
' data, the voucher letter, the voucher number and the supplier block. Item rows follow, taken
' from HistoricoComprasdbDatatable when Presupuesto is set, or else from the CajaCompras grid
' paired with ComprasdbDatatable, while net and tax totals build up. The method is meant to be
' called once per PrintPage event, and several variables used here but not declared in it (linea,
' nroPagina, copias, TotalNeto, TotalIVA) keep their values between calls, so each page resumes at
' the row where the previous one stopped. On the last row it prints the footer totals, payments,
' change and account balance, then either starts another copy or resets those counters.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing

Partial Public Class PagoCompras
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets e.HasMorePages before leaving so the print loop knows whether to raise another page;
    ''' fonts, the brush and the logo image are created on each call and released in the Finally
    ''' block.
    ''' </summary>
    Public Sub ImprimeABCX(ByVal e As PrintPageEventArgs)
        Dim RazonSocial As String = ""
        Dim MaxLinArticulo As Integer = 0
        ' Divides the page height when LineasPorHoja is computed; 2 prints on half a sheet, 1 uses
        ' the whole sheet.
        Dim Apagar As Integer = 1
        Dim MaxItemsHoja As Integer = 0
        ' Font size in points rounded to an integer; besides sizing FuenteTicket it shortens the
        ' half-sheet row limit below.
        Dim TamañoDeLinea As Integer = CInt(My.Settings.TamañoFuente.SizeInPoints)
        Dim AltoLineaTk As Integer = 15
        Dim Linea_Y, LineaVerticalFinal, LineaVerticalMitad, LineasPorHoja As Integer
        Dim TituloRecibo, FntPiePagina, FuenteTicket, FuenteMediaCarta, FuenteCartaImporte As Font
        Dim Pincel As SolidBrush
        Dim AltoIntLinea As Integer
        Dim AlturaLineaNrmal, AlturaLineaTicket As Single
        Dim I As Byte
        Dim X As Integer
        Dim conta As Integer
        Dim ThereMorePages As Boolean
        Dim Colum, MCPixeles As Integer
        Dim CodigoOperacion As Char
        Dim CantidadVendida As Decimal
        Dim TotalSinIvalinea As Decimal
        Dim CodArticulo, Descripcion As String
        Dim SubTotal, IvaPorce, PrecioUnitario, UnitSinIva, TotalSinIva As Decimal
        Dim DirecClie, MailClie, NombreContcto, Responsab, TipoDoc, TipoPago As String
        Dim CPProv, FaxProv, CondIvaProv, TipoDocProv, CuitProv, IngBrutosProv, ResponsabProv As String
        Dim Rubro As String
        Dim Ruta_Archivo As System.Drawing.Image = Nothing
        Dim Direccion As String
        Dim Provincia As String
        Dim Localidad As String
        Dim Cuit As String
        Dim Telefono As String
        Dim Fax As String
        Dim CondIva As String
        Dim IngBrutos As String
        Dim Nombre, HTML, CP As String
        Dim iAnchoImagen As Integer
        Dim iAltoImagen As Integer
        Dim lineaDelLogo As Integer
        Dim Matriz As System.Drawing.Imaging.ColorMatrix
        Dim ArrayA()() As Single
        Dim AtributosImagen As System.Drawing.Imaging.ImageAttributes
        Dim Brocha As Brush
        Dim Fila As Long
        Dim TipoFacturaSeleccion As Char

        ' The number of item rows to print comes from the stored history table for a Presupuesto
        ' and from the on-screen grid otherwise; the loop below reads rows from the same source.
        If Presupuesto Then
            MaxLinArticulo = HistoricoComprasdbDatatable.Rows.Count
        Else

            MaxLinArticulo = CajaCompras.DataGrid1.RowCount
        End If
        ' Picks rows per page and the bottom allowance. Example in half-sheet mode with a 10 pt
        ' font: the limit is 20 - 10 = 10, so 8 rows print on a half sheet with 9 items per page,
        ' while 12 rows fall back to full-page values (30 items, 50 allowance).
        If My.Settings.Apaisada Then
            MaxItemsHoja = 18
            AltoLineaTk = 50
        ElseIf My.Settings.MediaHoja Then
            If MaxLinArticulo <= 20 - TamañoDeLinea Then
                Apagar = 2
                MaxItemsHoja = 9
                AltoLineaTk = 15
            Else
                MaxItemsHoja = 30
                AltoLineaTk = 50
            End If
        Else
            MaxItemsHoja = 30
            AltoLineaTk = 50
        End If

        Linea_Y = e.MarginBounds.Top
        X = 0
        ThereMorePages = False
        ' Right-hand drawing limit, kept 15 units inside the page width; most box widths below are
        ' this value minus 40.
        LineaVerticalFinal = e.PageSettings.Bounds.Width - 15
        ' Usable height per sheet. Example: page height 1100, Apagar 2, AltoLineaTk 15 gives 1100
        ' / 2 - 15 = 535; all footer positions are offsets up from this value.
        LineasPorHoja = CInt((e.PageSettings.Bounds.Height / Apagar) - AltoLineaTk)
        TituloRecibo = New Font("arial", 8, FontStyle.Bold)
        Pincel = New SolidBrush(Color.Black)
        FntPiePagina = New Font("arial", 7, FontStyle.Regular)
        FuenteTicket = New Font("arial", TamañoDeLinea, FontStyle.Regular)
        FuenteMediaCarta = New Font("arial", 9, FontStyle.Bold)
        FuenteCartaImporte = New Font("arial", 10, FontStyle.Regular)
        ' Row height of the item font, as an integer for the row rectangles and as a Single for
        ' advancing Linea_Y.
        AltoIntLinea = CInt(FuenteTicket.GetHeight(e.Graphics))
        AlturaLineaNrmal = FuenteTicket.GetHeight(e.Graphics)
        AlturaLineaTicket = FuenteMediaCarta.GetHeight(e.Graphics)
        MC = My.Settings.MC

        ' Colum is half the item font's point size and MCPixeles scales it by the configured
        ' column count MC. Example: an 8 pt font gives Colum 4, and with MC 40 MCPixeles is 160,
        ' pushing the quantity, price and total columns right.
        Colum = CInt(FuenteTicket.SizeInPoints / 2)
        MCPixeles = MC * Colum
        LineaVerticalMitad = CInt(LineaVerticalFinal / 2)

        'Desde aca imprime A ABC-X----------------------------------------
        Try
            ' X was set to 0 just above, so the header block is drawn on every page, continuation
            ' pages included.
            If X = 0 Then
                'Imprimo Logo
                Ruta_Archivo = Nothing
                ' An image logo is used only when the setting asks for it and the temporary file
                ' sits next to the executable; And evaluates both sides, so the file check runs
                ' even when the setting is off.
                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") Then
                    Ruta_Archivo = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")
                    If Not IsNothing(Ruta_Archivo) Then
                        ' Draws the logo 300 by 100, centred on the page midpoint near the top.
                        e.Graphics.DrawImage(Ruta_Archivo, LineaVerticalMitad - 150, 50, 300, 100)
                        If My.Settings.MarcadeAgua Then
                            AtributosImagen = New System.Drawing.Imaging.ImageAttributes()
                            ArrayA = New Single(4)() {}
                            'Con los valores de este arreglo se controla la
                            'cantidad de rojo, verde, azul, alfa y 
                            'translación.
                            ArrayA(0) = New Single() {1.0F, 0, 0, 0, 0}
                            ArrayA(1) = New Single() {0, 1.0F, 0, 0, 0}
                            ArrayA(2) = New Single() {0, 0, 1.0F, 0, 0}
                            ' The alpha row scales transparency to half, so the watermark is drawn
                            ' at 50% opacity.
                            ArrayA(3) = New Single() {0, 0, 0, 0.5F, 0}
                            ' The translation row adds 0.5 to red, green and blue, lightening the
                            ' image toward white; a black pixel (0,0,0) comes out mid-grey
                            ' (0.5,0.5,0.5).
                            ArrayA(4) = New Single() {0.5F, 0.5F, 0.5F, 0, 0}
                            Matriz = New ColorMatrix(ArrayA)
                            AtributosImagen.SetColorMatrix(Matriz, ColorMatrixFlag.[Default], ColorAdjustType.[Default])

                            'Se captura el ancho y el alto de la imagen
                            iAnchoImagen = Ruta_Archivo.Width
                            iAltoImagen = Ruta_Archivo.Height

                            ' The watermark rectangle starts at one sixth of the page height plus
                            ' 150 and stretches to 250 above LineasPorHoja. Example: page height
                            ' 1100 gives lineaDelLogo 183, so the watermark top is 333; the source
                            ' rectangle is the whole image in pixels.
                            lineaDelLogo = CInt(e.PageBounds.Height / 6)

                            'Marca de Agua
                            e.Graphics.DrawImage(Ruta_Archivo, New Rectangle(40, lineaDelLogo + 150, LineaVerticalFinal - 75, LineasPorHoja - 250 - lineaDelLogo), 0, 0, iAnchoImagen, iAltoImagen, GraphicsUnit.Pixel, AtributosImagen)
                        End If
                    End If

                ElseIf Not My.Settings.SeleccionLogo Then
                    ' Text logo: it is horizontally centred by an estimate of half the string
                    ' length times the point size. Example: a 3-character logo at 12 pt starts 18
                    ' units left of the midpoint.
                    If Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then
                        Brocha = New SolidBrush(My.Settings.ColorLogoFore)
                        e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, Brocha, CSng(LineaVerticalMitad - My.Settings.Logo.Length / 2 * My.Settings.FuenteLogo.SizeInPoints), 80)
                        Brocha.Dispose()
                    Else
                        ' Without a configured text logo, the program name is printed in the title
                        ' font with the same centring estimate.
                        e.Graphics.DrawString(NOMBREPrograma, TituloRecibo, Pincel, CSng(LineaVerticalMitad - NOMBREPrograma.Length / 2 * TituloRecibo.SizeInPoints), 100)
                        Linea_Y = CInt(Linea_Y + AlturaLineaNrmal)
                    End If
                End If

                'Imprimo Datos Clientes
                Nombre = "" : Direccion = "" : Localidad = "" : Provincia = "" : CP = ""
                ' Every business-data variable starts as an empty string before the lookup, and
                ' whatever they hold after BuscarConfiguracionComercio is what gets drawn in the
                ' header.
                Telefono = "" : CondIva = "" : Cuit = "" : IngBrutos = "" : MailClie = ""
                Fax = "" : TipoDoc = "" : Responsab = "" : HTML = ""
                BuscarConfiguracionComercio(Nombre, Direccion, Localidad, Provincia, CP _
                                                    , Telefono, CondIva, Cuit, IngBrutos, MailClie, Fax, TipoDoc, Responsab, HTML)
                'Pongo junto a ABC-X un rombo. Primer caracter en negrita del indicador de comprobante
                Linea_Y = 40
                ' The box around the voucher letter, like every frame and shaded band, is skipped
                ' for dot-matrix printing.
                If Not My.Settings.MatrizPuntosTickets Then
                    e.Graphics.DrawRectangle(Pens.Black, LineaVerticalMitad - 15, 20, 25, 25)
                End If

                'INT() IVent
                '0=Nada(Cliquea Cobro)
                '1=Factura
                '2=Remito
                '3=Presupuesto
                '4=Serv Tecnico
                'INT() ICompr
                '5=Nota Credito A
                '6=Nota Credito B
                'INT() IVent
                '7=Nota Credito C
                '8=Nota Debito
                '9=Nota Devolucion
                Dim seleccion As Byte = CType(TipoDocImpreso, Byte)
                ' Clearing before Fill keeps the table from piling up rows from earlier pages or
                ' print jobs.
                DocumentosCajadbDataTable2.Clear()


                DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataTable2)
                ' Looks up the document-type row whose numeric Codigo matches TipoDocImpreso.
                DocRows = DocumentosCajadbDataTable2.Select("Codigo =" & seleccion)
                TipoFacturaSeleccion = Nothing

                ' Only the first character of the first matching row's TipoFactura becomes the
                ' letter; a conversion error is swallowed, and then the letter is left as Nothing.
                If DocRows.Length > 0 Then
                    Try
                        TipoFacturaSeleccion = CChar(DocRows(0).Item("TipoFactura"))
                    Catch exTipo As Exception
                    End Try
                Else
                    TipoFacturaSeleccion = Nothing
                End If

                ' Places the letter inside the small box drawn at the top centre.
                e.Graphics.DrawString(TipoFacturaSeleccion, TituloRecibo, Brushes.Black, LineaVerticalMitad - 10, Linea_Y - 15)
                ' From here LineaVerticalMitad no longer means the midpoint: it is the left edge
                ' of the right-hand header column, 260 units from the right limit.
                LineaVerticalMitad = LineaVerticalFinal - 260

                ' Prints the voucher name from the combo, the configured prefix and the purchase
                ' number.
                e.Graphics.DrawString(ComboDoc.Text & " N°:" & My.Settings.NCF & "-" & NroCompra.ToString, TituloRecibo, Pincel, LineaVerticalMitad, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket)

                e.Graphics.DrawString("Caja Nº " & NroCaja & " Nro. Empleado: " & NroCodVendedor, FuenteCartaImporte, Pincel, LineaVerticalMitad, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket)

                ' Date and time are taken when the page is drawn, so every copy and page shows its
                ' own print time.
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), FuenteCartaImporte, Pincel, LineaVerticalMitad, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket)


                e.Graphics.DrawString("Nro CUIT:" & Cuit, FuenteMediaCarta, Brushes.Black, LineaVerticalMitad, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket)
                e.Graphics.DrawString("Ing. Brutos:" & IngBrutos, FuenteMediaCarta, Brushes.Black, LineaVerticalMitad, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket)
                e.Graphics.DrawString("Cond. IVA:" & CondIva & " " & Responsab, FuenteMediaCarta, Brushes.Black, LineaVerticalMitad, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket)
                ' Page and copy numbers come from the counters that persist between page events.
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, FuenteMediaCarta, Brushes.Black, LineaVerticalMitad, Linea_Y)
                'imprimi encabezado

                Linea_Y = 60
                ' Business identity block on the left at x = 35, starting again from y = 60 beside
                ' the right-hand column.
                e.Graphics.DrawString(Nombre, FuenteMediaCarta, Brushes.Black, 35, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket)
                e.Graphics.DrawString(Direccion, FuenteMediaCarta, Brushes.Black, 35, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket)
                e.Graphics.DrawString("(" & CP & ") " & Localidad & " " & Provincia, FuenteMediaCarta, Brushes.Black, 35, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket)
                e.Graphics.DrawString("Tél: " & Telefono, FuenteMediaCarta, Brushes.Black, 35, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket)
                e.Graphics.DrawString("Email: " & MailClie, FuenteMediaCarta, Brushes.Black, 35, Linea_Y)


                ' Fixed frame layout: business data from y 20 to 170, supplier 170 to 230, sale
                ' conditions 230 to 290, and a shaded column header band from 290 to 310; three
                ' footer bands hang at 70, 50 and 30 above LineasPorHoja.
                If Not My.Settings.MatrizPuntosTickets Then

                    'Dibujo el cuadrado de los datos del Contribuyente
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, LineaVerticalFinal - 40, 150)
                    'Dibujo el cuadrado de los datos del Cliente
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, LineaVerticalFinal - 40, 60)
                    'Dibujo el cuadrado de los datos de Condiciones de Venta
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, LineaVerticalFinal - 40, 60)
                    'Dibujo el cuadrado cabecera de la planilla de artículos
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, LineaVerticalFinal - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, LineaVerticalFinal - 40, 20)
                    'Dibujo el cuadrado del pie de página para las "valido como facturad para IVA"
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, LineasPorHoja - 70, LineaVerticalFinal - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, LineasPorHoja - 70, LineaVerticalFinal - 40, 20)
                    'Dibujo el cuadrado del Pie de pagina para poner el Importe Total del Articulo
                    e.Graphics.DrawRectangle(Pens.Black, 20, LineasPorHoja - 50, LineaVerticalFinal - 40, 20)
                    'Dibujo el cuadrado del Pie de pagina para la impresion del Total de Lineas
                    e.Graphics.DrawRectangle(Pens.Black, 20, LineasPorHoja - 30, LineaVerticalFinal - 40, 20)
                End If


                'Imprimo Datos Clientes
                DirecClie = "" : NombreContcto = "" : FaxProv = "" : CuitProv = "" : IngBrutosProv = ""
                Rubro = "" : ResponsabProv = "" : TipoDocProv = "" : CPProv = "" : TipoPago = "" : CondIvaProv = ""

                ' The supplier block is printed only when a supplier code is entered; CInt throws
                ' on non-numeric text, which the outer Catch turns into a message and the end of
                ' printing.
                If TextBox4.Text <> "" Then
                    BuscarPoveedores(CInt(TextBox4.Text), RazonSocial, NombreContcto, DirecClie, Localidad, Provincia _
                                       , Telefono, FaxProv, CuitProv, IngBrutosProv, MailClie, CPProv, ResponsabProv, TipoDocProv, TipoPago, CondIvaProv, HTML)
                    'Acá tengo que buscar en la tabla de Clientes,
                    'Como no hay archivo de clientes, está en la tabla de Docu

                    Linea_Y = 175
                    ' Supplier lines start at y 175, just inside the supplier frame.
                    e.Graphics.DrawString("Proveedor: " & TextBox4.Text & " " & RazonSocial & " Nombre Contacto: " & NombreContcto, FuenteCartaImporte, Pincel, 35, Linea_Y)
                    Linea_Y += CInt(AlturaLineaTicket)
                    e.Graphics.DrawString(My.Settings.IT & ": " & CuitProv & "  Cond. " & My.Settings.IVA & ": " & CondIvaProv, FuenteCartaImporte, Pincel, 35, Linea_Y)
                    Linea_Y += CInt(AlturaLineaTicket)
                    e.Graphics.DrawString("Domicilio: " & DirecClie & "  Localidad: " & Localidad & " Provincia: " & Provincia, FuenteCartaImporte, Pincel, 35, Linea_Y)
                    Linea_Y += CInt(AlturaLineaTicket)
                    Linea_Y += CInt(AlturaLineaTicket)
                    Linea_Y += CInt(AlturaLineaTicket)
                End If
                'Imprimir Campos de Venta
                Linea_Y = CInt(175 + (5 * AlturaLineaTicket))

                'Imprimir Campos de Venta
                If Presupuesto Then
                    ' For a Presupuesto the note shown on screen is replaced by the Observaciones
                    ' of the first PagoRows row before printing.
                    Nota.Text = CStr(PagoRows(0).Item("Observaciones"))
                End If
                ' The note sits at a fixed height of 175 plus five header lines whether or not the
                ' supplier block was printed.
                e.Graphics.DrawString("Nota:" & Nota.Text, FuenteMediaCarta, Pincel, 40, Linea_Y)


                'Logo de la Compañía
                e.Graphics.DrawString("sistemasdeventa.example", FntPiePagina, Pincel, LineaVerticalFinal - 150, LineasPorHoja - 10)

                ' Document type 10 gets the wide layout with separate tax rate, tax amount and
                ' gross columns; every other type gets code, description, quantity, price and
                ' subtotal only.
                If TipoDocImpreso = 10 Then
                    Linea_Y = 295
                    e.Graphics.DrawString("Codigo", FuenteMediaCarta, Pincel, 30, Linea_Y)
                    e.Graphics.DrawString("Descripcion", FuenteMediaCarta, Pincel, 40 + MCPixeles / 2, Linea_Y)
                    e.Graphics.DrawString("Cantidad", FuenteMediaCarta, Pincel, 120 + MCPixeles, Linea_Y)
                    e.Graphics.DrawString("Precio/U", FuenteMediaCarta, Pincel, 180 + MCPixeles, Linea_Y)
                    e.Graphics.DrawString("SubTotal", FuenteMediaCarta, Pincel, 260 + MCPixeles, Linea_Y)

                    e.Graphics.DrawString(My.Settings.IVA & "%", FuenteMediaCarta, Pincel, 360 + MCPixeles, Linea_Y)
                    e.Graphics.DrawString("Subtotal " & My.Settings.IVA, FuenteMediaCarta, Pincel, 410 + MCPixeles, Linea_Y)
                    e.Graphics.DrawString("Total con " & My.Settings.IVA, FuenteMediaCarta, Pincel, 490 + MCPixeles, Linea_Y)
                    Linea_Y = CInt(Linea_Y + AlturaLineaNrmal)
                Else
                    Linea_Y = 295
                    e.Graphics.DrawString("Codigo", FuenteMediaCarta, Pincel, 30, Linea_Y)
                    e.Graphics.DrawString("Descripcion", FuenteMediaCarta, Pincel, 160, Linea_Y)
                    e.Graphics.DrawString("Cantidad", FuenteMediaCarta, Pincel, MCPixeles + 320, Linea_Y)
                    e.Graphics.DrawString("Precio/U", FuenteMediaCarta, Pincel, MCPixeles + 390, Linea_Y)
                    e.Graphics.DrawString("SubTotal", FuenteMediaCarta, Pincel, MCPixeles + 470, Linea_Y)
                    Linea_Y = CInt(Linea_Y + AlturaLineaNrmal)
                End If
            End If

            ' Refills the purchases table; outside Presupuesto mode, prices and tax rates are read
            ' from it by the same row index as the grid.
            ComprasdbAdapter.Fill(ComprasdbDatatable)

            ' Sorts the grid by its first column before reading it; because prices come from
            ' ComprasdbDatatable at index Fila, the table rows must line up with the sorted grid
            ' rows.
            CajaCompras.DataGrid1.Sort(CajaCompras.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

            'Totaliza los articulos
            TotalSinIvalinea = 0 : CantidadVendida = 0 : UnitSinIva = 0 : TotalSinIva = 0 : CodArticulo = ""
            Descripcion = "" : PrecioUnitario = 0 : SubTotal = 0 : IvaPorce = 0 : conta = 0 : CodigoOperacion = Nothing
            ' The first item row starts at 315, just below the header band that ends at 310.
            Linea_Y = 315
            ' Starts at the shared row index linea, so a continuation page picks up at the first
            ' row not yet printed.
            For Fila = linea To MaxLinArticulo - 1
                If Presupuesto Then
                    ' Only the first character of the operation code is kept; it decides below
                    ' whether the line adds to or subtracts from the totals.
                    CodigoOperacion = CChar(Mid(HistoricoComprasdbDatatable.Rows(CInt(Fila)).Item("codoperacion").ToString, 1, 1))
                    CodArticulo = HistoricoComprasdbDatatable.Rows(CInt(Fila)).Item("CodBarras").ToString
                    'Es para que me tome 35 caracteres en ticket de 40 column
                    If TipoDocImpreso = 1 Then
                        ' Descriptions are cut to MC - 15 characters for type 1 and MC + 10
                        ' otherwise; with MC 40 that is 25 or 50 characters. Mid throws on a
                        ' negative length, so type 1 needs MC of at least 15.
                        Descripcion = Mid(HistoricoComprasdbDatatable.Rows(CInt(Fila)).Item("Descripcion").ToString.ToLower, 1, MC - 15)
                    Else
                        Descripcion = Mid(HistoricoComprasdbDatatable.Rows(CInt(Fila)).Item("Descripcion").ToString.ToLower, 1, MC + 10)
                    End If
                    ' Quantity goes through its string form, so it is parsed with the current
                    ' culture's decimal separator.
                    CantidadVendida = CDec((HistoricoComprasdbDatatable.Rows(CInt(Fila)).Item("Unidades").ToString))
                    PrecioUnitario = CDec(HistoricoComprasdbDatatable.Rows(CInt(Fila)).Item("PrecioUnitario"))
                    IvaPorce = CDec(HistoricoComprasdbDatatable.Rows(CInt(Fila)).Item("IVA"))
                Else
                    CodigoOperacion = CChar(Mid(CajaCompras.DataGrid1.Rows(CInt(Fila)).Cells("codprecio").Value.ToString, 1, 1))
                    CodArticulo = CajaCompras.DataGrid1.Rows(CInt(Fila)).Cells("CodBarras").Value.ToString
                    'Es para que me tome 35 caracteres en ticket de 40 column
                    If TipoDocImpreso = 1 Then
                        Descripcion = Mid(CajaCompras.DataGrid1.Rows(CInt(Fila)).Cells("Descripcion").Value.ToString.ToLower, 1, MC - 15)
                    Else
                        Descripcion = Mid(CajaCompras.DataGrid1.Rows(CInt(Fila)).Cells("Descripcion").Value.ToString.ToLower, 1, MC + 10)
                    End If
                    CantidadVendida = CDec((CajaCompras.DataGrid1.Rows(CInt(Fila)).Cells("Cantidad").Value.ToString))
                    PrecioUnitario = CDec(ComprasdbDatatable.Rows(CInt(Fila)).Item("PrecioUnitario"))
                    IvaPorce = CDec(ComprasdbDatatable.Rows(CInt(Fila)).Item("IVA"))
                End If
                ' Cleared on each row; the final value is set after the loop.
                e.HasMorePages = False
                If TipoDocImpreso = 10 Then

                    ' If eldibudes hace que el fondo de la grilla en lugar que sea blanco sea incoloro
                    If Not My.Settings.MatrizPuntosTickets Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, Linea_Y, LineaVerticalFinal - 40, CType(AltoIntLinea, Single))
                    End If
                    e.Graphics.DrawString(CodArticulo, FuenteTicket, Pincel, 25, Linea_Y)
                    e.Graphics.DrawString(Descripcion, FuenteTicket, Pincel, 40 + MCPixeles / 2, Linea_Y)
                    e.Graphics.DrawString(CantidadVendida, FuenteTicket, Pincel, 140 + MCPixeles, Linea_Y)
                    'Precio unitario sin iva
                    'Al precio lo divido por uno más el iva que me dan en porcentaje
                    UnitSinIva = PrecioUnitario / (1 + (IvaPorce / 100))
                    ' Net unit price removes the tax percentage: a price of 121 with IVA 21 gives
                    ' 121 / 1.21 = 100, formatted as currency with D decimals.
                    e.Graphics.DrawString(Format(UnitSinIva, "C" & D), FuenteTicket, Pincel, 180 + MCPixeles, Linea_Y)
                    TotalSinIvalinea = CantidadVendida * UnitSinIva
                    ' Codes + and C add the line to the net total, - and B subtract it, and any
                    ' other code leaves the total unchanged although the row is still printed.
                    Select Case CodigoOperacion
                        Case "+"
                            TotalNeto += TotalSinIvalinea
                        Case "-"
                            TotalNeto -= TotalSinIvalinea
                        Case "B"
                            TotalNeto -= TotalSinIvalinea
                        Case "C"
                            TotalNeto += TotalSinIvalinea
                    End Select
                    e.Graphics.DrawString(Format(TotalSinIvalinea, "C" & D), FuenteTicket, Pincel, 260 + MCPixeles, Linea_Y)
                    e.Graphics.DrawString(Format(IvaPorce, "00.00").ToString, FuenteTicket, Pincel, 350 + MCPixeles, Linea_Y)
                    ' Despite its name this holds the tax portion of the line: price minus net
                    ' price, times quantity. Example: 121 at 21% with quantity 2 gives (121 - 100)
                    ' * 2 = 42.
                    TotalSinIva = ((PrecioUnitario - (PrecioUnitario / (1 + (IvaPorce / 100)))) * CantidadVendida)
                    e.Graphics.DrawString(Format(TotalSinIva, "C" & D).ToString, FuenteTicket, Pincel, 410 + MCPixeles, Linea_Y)
                    ' Gross line total, price times quantity, with tax included.
                    e.Graphics.DrawString(Format(PrecioUnitario * CantidadVendida, "C" & D), FuenteTicket, Pincel, 490 + MCPixeles, Linea_Y)

                    e.Graphics.DrawString(CodigoOperacion, FuenteTicket, Pincel, 480 + MCPixeles, Linea_Y)
                    Select Case CodigoOperacion
                        Case "+"
                            TotalIVA += TotalSinIva
                        Case "-"
                            TotalIVA -= TotalSinIva
                        Case "B"
                            TotalIVA -= TotalSinIva
                        Case "C"
                            TotalIVA += TotalSinIva
                    End Select
                    ' linea counts rows over the whole document and persists across pages, while X
                    ' counts rows on this page only.
                    linea += 1 : X += 1
                    Linea_Y = CInt(Linea_Y + AlturaLineaNrmal)
                Else

                    ' If eldibudes hace que el fondo de la grilla en lugar que sea blanco sea incoloro
                    If Not My.Settings.MatrizPuntosTickets Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, Linea_Y, LineaVerticalFinal - 40, CType(AltoIntLinea, Single))
                    End If
                    e.Graphics.DrawString(CodArticulo, FuenteTicket, Pincel, 25, Linea_Y)
                    e.Graphics.DrawString(Descripcion.ToString, FuenteTicket, Pincel, 160, Linea_Y)
                    e.Graphics.DrawString(CantidadVendida, FuenteTicket, Pincel, MCPixeles + 340, Linea_Y)
                    'Precio unitario sin iva
                    'Al precio lo divido por uno más el iva que me dan en porcentaje
                    If TipoDocImpreso = 1 Then
                        ' Only type 1 strips tax from the unit price; every other type prints and
                        ' totals the price as stored.
                        UnitSinIva = PrecioUnitario / (1 + (IvaPorce / 100))
                    Else
                        UnitSinIva = CDec(PrecioUnitario)
                    End If

                    e.Graphics.DrawString(Format(UnitSinIva, "0.00"), FuenteTicket, Pincel, MCPixeles + 390, Linea_Y)
                    ' For type 9 the quantity is negated after it is printed, so the printed
                    ' quantity stays positive while the line total and tax come out negative.
                    ' Example: code + with quantity 3 and price 10 lowers TotalNeto by 30.
                    If TipoDocImpreso = 9 Then
                        CantidadVendida = -CantidadVendida
                    End If
                    TotalSinIvalinea = CantidadVendida * UnitSinIva
                    Select Case CodigoOperacion
                        Case "+"
                            TotalNeto += TotalSinIvalinea
                        Case "-"
                            TotalNeto -= TotalSinIvalinea
                        Case "B"
                            TotalNeto -= TotalSinIvalinea
                        Case "C"
                            TotalNeto += TotalSinIvalinea
                    End Select
                    e.Graphics.DrawString(Format(TotalSinIvalinea, "0.00"), FuenteTicket, Pincel, MCPixeles + 470, Linea_Y)
                    e.Graphics.DrawString(CodigoOperacion, FuenteTicket, Pincel, 450 + MCPixeles, Linea_Y)

                    ' Tax portion uses the possibly negated quantity, so type 9 also reduces
                    ' TotalIVA under a + code.
                    TotalSinIva = ((PrecioUnitario - (PrecioUnitario / (1 + (IvaPorce / 100)))) * CantidadVendida)
                    Select Case CodigoOperacion
                        Case "+"
                            TotalIVA += TotalSinIva
                        Case "-"
                            TotalIVA -= TotalSinIva
                        Case "B"
                            TotalIVA -= TotalSinIva
                        Case "C"
                            TotalIVA += TotalSinIva
                    End Select
                    linea += 1 : X += 1
                    Linea_Y = CInt(Linea_Y + AlturaLineaNrmal)

                End If
                ' A page break happens when the next row would fall within 75 of the usable height
                ' or the per-page item limit is reached, and only while rows remain; Exit For
                ' leaves linea at the next unprinted row.
                If (Linea_Y >= LineasPorHoja - 75 Or X >= MaxItemsHoja) And linea < MaxLinArticulo Then
                    X = 0 : ThereMorePages = True
                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina + 1 & "...", TituloRecibo, Pincel, LineaVerticalFinal - 160, LineasPorHoja - 47)
                    Exit For
                End If
            Next
            ' Footer items share a base 65 above the usable height and are spread into columns by
            ' x position.
            Linea_Y = LineasPorHoja - 65
            ' Totals print only once every row is done, and since TotalNeto and TotalIVA persist
            ' between calls they cover all pages of this copy.
            If linea >= MaxLinArticulo Then
                e.Graphics.DrawString("Total Neto :" & Format(TotalNeto, "C" & D), TituloRecibo, Pincel, 35, Linea_Y)
                Linea_Y += CInt(AlturaLineaTicket + 5)

                ' Tax total and grand total appear only for type 1, the only type where tax was
                ' split out of the unit price.
                If TipoDocImpreso = 1 Then
                    e.Graphics.DrawString("Total " & My.Settings.IVA & " :" & Format(TotalIVA, "C" & D), TituloRecibo, Pincel, 35, Linea_Y)
                    Linea_Y += CInt(AlturaLineaTicket + 5)
                    e.Graphics.DrawString("Total :" & Format(TotalNeto + TotalIVA, "C" & D), TituloRecibo, Pincel, 35, Linea_Y)
                    Linea_Y += CInt(AlturaLineaTicket + 5)
                End If
                ' Totals are zeroed so a following copy builds them up again from zero.
                TotalNeto = 0
                TotalIVA = 0
                ' Linea_Y goes back to the footer base so surcharge, discount and container return
                ' stack in a second column at x 220.
                Linea_Y = LineasPorHoja - 65
                If Recargo > 0 Then
                    e.Graphics.DrawString("Recargo... " & Format(Recargo, "C" & D), TituloRecibo, Pincel, 220, Linea_Y)
                    Linea_Y += CInt(AlturaLineaTicket + 5)
                End If
                'Imprime Bonificacion
                If Bonificacion > 0 Then
                    e.Graphics.DrawString("Bonificacion... " & Format(Bonificacion, "C" & D), TituloRecibo, Pincel, 220, Linea_Y)
                    Linea_Y += CInt(AlturaLineaTicket + 5)
                End If
                'Imprime Devolucion de Envases
                If DevEnv > 0 Then
                    e.Graphics.DrawString("Dev.Envases... " & Format(DevEnv, "C" & D), TituloRecibo, Pincel, 220, Linea_Y)
                    Linea_Y += CInt(AlturaLineaTicket)
                End If


                Linea_Y = LineasPorHoja - 65
                ' Three payment slots: a positive Tpago entry marks a used slot, and its label and
                ' amount print in a third column at x 380.
                For I = 0 To 2
                    If Tpago(I) > 0 Then
                        'Entrega Efectivo
                        e.Graphics.DrawString(TpagoCadena(I) & " " & Format(Pagos(I), "C" & D), TituloRecibo, Pincel, 380, Linea_Y)
                        Linea_Y += CInt(AlturaLineaTicket + 5)
                    End If
                Next

                'Imprime vuelto
                Linea_Y = LineasPorHoja - 30
                ' Change is printed in the lowest footer band at the right.
                e.Graphics.DrawString("Su Vuelto... " & Format(Vuelto, "C" & D), TituloRecibo, Pincel, LineaVerticalFinal - 160, Linea_Y)
                'Cuenta Corriente
                Linea_Y = LineasPorHoja - 10
                ' Val returns 0 for an empty or non-numeric code, so without a supplier the
                ' balance lookup uses code 0.
                Proveedor = CInt(Val(TextBox4.Text))
                If SaldoProveedores(Proveedor) <> 0 Then
                    ' A non-empty TextBox8 is printed as is; otherwise the balance is converted
                    ' with commas turned into points, because Val reads only a point as the
                    ' decimal separator. IIf evaluates both branches, so the balance conversion
                    ' always runs.
                    e.Graphics.DrawString("Su Saldo en Cuenta Corriente es: " & IIf(TextBox8.Text = "", Format(Val(SaldoProveedores(CInt(Proveedor)).ToString.Replace(",", ".")), "C" & D), TextBox8.Text), TituloRecibo, Pincel, 35, Linea_Y)
                End If
                If Presupuesto Then
                    ' Item count and total are drawn in red on the footer base line, taken from
                    ' the first PagoRows row for a Presupuesto.
                    e.Graphics.DrawString("Artículos :" & Format(PagoRows(0).Item("CantArticulos"), "0.#"), TituloRecibo, Brushes.Red, LineaVerticalFinal - 270, LineasPorHoja - 65)
                    e.Graphics.DrawString("Total : $ " & Format(PagoRows(0).Item("TotalVenta"), "0.00"), TituloRecibo, Brushes.Red, LineaVerticalFinal - 155, LineasPorHoja - 65)
                Else
                    ' Outside Presupuesto mode the item count and total are copied from the text
                    ' of the on-screen controls.
                    e.Graphics.DrawString(CajaCompras.Articulos.Texto.ToString, TituloRecibo, Brushes.Red, LineaVerticalFinal - 270, LineasPorHoja - 65)
                    e.Graphics.DrawString(JrBtnNet11.Texto.ToString, TituloRecibo, Brushes.Red, LineaVerticalFinal - 155, LineasPorHoja - 65)
                    NumTicket = CStr(NroCompra)

                End If

            End If

            ' After the last row, another copy is started while copias is below the requested
            ' count: linea and the page number return to their start values and another page is
            ' requested. Example: with 2 copies, the first pass moves copias from 1 to 2 and
            ' reprints, and the second pass falls to the reset branch.
            If linea >= MaxLinArticulo And copias < NroCopias.Value Then
                copias = CInt(copias + 1)
                linea = 0 : nroPagina = 1
                e.HasMorePages = True
                Exit Sub
            ElseIf ThereMorePages Then
                ' A mid-document break keeps linea where the loop left it and only advances the
                ' page number.
                e.HasMorePages = True : nroPagina += 1
                Exit Sub
            Else
                ' End of the job: the shared counters go back to their start values so the next
                ' print starts from row 0, page 1, copy 1.
                e.HasMorePages = False : linea = 0 : copias = 1 : nroPagina = 1
            End If
        Catch ex As Exception
            ' Any error ends the print job and shows its message.
            e.HasMorePages = False
            MsgBox(ex.Message)
            Exit Sub
        Finally
            ' Releases the per-call fonts and brush; disposing the image loaded with
            ' Image.FromFile also releases its hold on the logo file.
            TituloRecibo.Dispose() : FntPiePagina.Dispose() : FuenteTicket.Dispose()
            FuenteMediaCarta.Dispose() : FuenteCartaImporte.Dispose() : Pincel.Dispose()
            If Ruta_Archivo IsNot Nothing Then Ruta_Archivo.Dispose()
        End Try
    End Sub
End Class
