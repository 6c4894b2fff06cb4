' Draws a receipt for a payment on a customer's current account onto one printed page per
' PrintPage call. The document letter and title come from the DocumentosCajadb table, the business
' header from BuscarConfiguracionComercio, and the customer block from BuscarCliente. A single
' detail row is built from the Pago amount, which is split into a net part and a 21% IVA part. The
' form fields linea, nroPagina, copias, TotalNeto and TotalIVA carry state between successive page
' callbacks of one print job. They decide whether another page or a second copy is requested, and
' are reset when the job ends. Both PrintDocument handlers at the end route their pages here, so
' the layout depends on InicioCarga.TipoDocImpreso and not on which document fired.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Friend Class ABMClientes
    Inherits Form

    ''' <summary>
    ''' Renders the current page into e.Graphics and sets e.HasMorePages. It relies on TCodigo
    ''' holding the customer code and Pago holding the paid amount when printing starts.
    ''' </summary>
    Public Sub ImprimeABCX(ByVal e As PrintPageEventArgs)
        ' For document type 9 nothing is drawn and HasMorePages is left as the print controller
        ' set it.
        If InicioCarga.TipoDocImpreso = 9 Then
            'Imprimo con el modelo de ticket
        Else
            Dim lineheight, Encabezado_alto, lastPixel, maxLine, y As Integer
            Dim Mywidth As Integer
            Dim Mystr As String
            Dim altoFont As Single
            Dim MaxNroLinea As Int32
            Dim NroLinea As Int32
            Dim Sinsalto As Boolean
            Dim TamanoEncabezado As Int32
            Dim TamañoLetra As Integer
            ' The setting's point size is converted to Integer, so a fractional size is rounded to
            ' whole points (8.25 becomes 8); this value sizes the detail font and shifts the
            ' half-page threshold.
            TamañoLetra = My.Settings.TamañoFuente.SizeInPoints
            Mystr = ""
            y = e.MarginBounds.Top
            lineheight = 0
            Sinsalto = False
            NroLinea = 1
            TamanoEncabezado = 1
            Encabezado_alto = 0
            ' Encabezado_alto is used later as the maximum number of detail rows per page, and
            ' lastPixel is a bottom margin subtracted from the page height.
            lastPixel = 15
            If My.Settings.Apaisada Then
                Encabezado_alto = 18
                lastPixel = 50
            ElseIf My.Settings.MediaHoja Then
                ' NroLinea is still 1 at this point, so the half-page branch applies whenever the
                ' font is 19 points or less; with 8 points the test is 1 <= 12.
                If NroLinea <= (20 - TamañoLetra) Then   '13
                    ' A value of 2 halves the usable page height in maxLine, so a half-sheet
                    ' receipt uses only the top half of the paper.
                    TamanoEncabezado = 2
                    Encabezado_alto = 9
                    lastPixel = 15
                Else
                    Encabezado_alto = 30
                    lastPixel = 50
                End If
            Else
                Encabezado_alto = 30
                lastPixel = 50
            End If
            ' Mywidth is taken from the full page bounds, not the margins, and all box widths
            ' below are derived from it.
            Mywidth = e.PageSettings.Bounds.Width - 15
            ' Bottom limit for drawing: with a page height of 1100, a full sheet gives 1100 - 50 =
            ' 1050 and a half sheet gives 550 - 15 = 535; the footer bands and totals are
            ' positioned relative to this.
            maxLine = e.PageSettings.Bounds.Height / TamanoEncabezado - lastPixel
            Dim FuenteTitulo As New Font("arial", 10, FontStyle.Bold)
            Dim brushTitulo As New SolidBrush(Color.Black)

            Dim FuenteSubtitulo As New Font("arial", 7, FontStyle.Regular)
            Dim FuenteTextoDetalle As New Font("arial", TamañoLetra, FontStyle.Regular)
            Dim FuenteSubTextoDet As New Font("arial", 9, FontStyle.Bold)
            Dim FuenteNegritaSub As New Font("arial", 10, FontStyle.Regular)
            ' altoFont is the row height of the detail font; each detail row advances y by this
            ' amount.
            altoFont = FuenteTextoDetalle.GetHeight(e.Graphics)
            ' fabold, the height of the bold 9-point font, is the spacing used for every header
            ' line.
            Dim fabold As Single = FuenteSubTextoDet.GetHeight(e.Graphics)
            MaxNroLinea = My.Settings.MC
            ' medio is half the detail font size, truncated to Integer.
            Dim medio As Integer = FuenteTextoDetalle.SizeInPoints / 2
            ' rango shifts the detail columns right as the font grows; with an 8-point font medio
            ' is 4, so a setting of MC = 20 gives rango = 80.
            Dim rango As Int32 = MaxNroLinea * medio
            Dim CentroPagina As Int32
            CentroPagina = Mywidth / 2
            Try
                ' lineheight was set to 0 above, so the whole header block is drawn on every page,
                ' including continuation pages and the copy.
                If (lineheight = 0) Then
                    Dim ImagenLogo As Image = Nothing
                    ' The logo image is read only when logo selection is on and the file sits next
                    ' to the executable; if the setting is on but the file is missing, no logo or
                    ' name is printed at all.
                    If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                        ImagenLogo = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                        If Not IsNothing(ImagenLogo) Then
                            ' The logo is centered horizontally in a fixed 300 x 100 box starting
                            ' 50 units from the top.
                            e.Graphics.DrawImage(ImagenLogo, (CentroPagina - 150), 50, 300, 100)
                            If My.Settings.MarcadeAgua Then
                                Dim imageAttr As New System.Drawing.Imaging.ImageAttributes()
                                ' Rows 0 to 2 keep the colour channels, row 3 halves alpha, and
                                ' the last row adds 0.5 to red, green and blue, giving a faded,
                                ' half-transparent copy of the logo.
                                Dim jmatrix As New System.Drawing.Imaging.ColorMatrix(New Single()() _
                                        {New Single() {1, 0, 0, 0, 0}, _
                                         New Single() {0, 1, 0, 0, 0}, _
                                         New Single() {0, 0, 1, 0, 0}, _
                                         New Single() {0, 0, 0, 0.5, 0}, _
                                         New Single() {0.5, 0.5, 0.5, 0, 0}})
                                imageAttr.SetColorMatrix(jmatrix, System.Drawing.Imaging.ColorMatrixFlag.[Default], System.Drawing.Imaging.ColorAdjustType.[Default])
                                Dim xWidth As Integer = ImagenLogo.Width
                                Dim yHeight As Integer = ImagenLogo.Height
                                Dim AltoLogo As Integer = e.PageBounds.Height / 6
                                ' The watermark spans the body of the page, from one sixth of the
                                ' page height plus 150 down to 250 units above the drawing limit,
                                ' with 40 and 35 units of side margins.
                                e.Graphics.DrawImage(ImagenLogo, New Rectangle(40, AltoLogo + 150, Mywidth - 75, maxLine - AltoLogo - 250), 0, 0, xWidth, yHeight, GraphicsUnit.Pixel, imageAttr)
                            End If
                            ImagenLogo.Dispose()
                        End If
                    ElseIf Not My.Settings.SeleccionLogo Then
                        ' A text logo is used only when both the text and its font are configured;
                        ' otherwise the program name is printed as a title.
                        If My.MySettings.Default.Logo <> "" And Not IsNothing(My.MySettings.Default.FuenteLogo) Then
                            Dim brushLogo As New SolidBrush(My.MySettings.Default.ColorLogoFore)
                            ' The x position approximates centering by assuming each character is
                            ' as wide as the font's point size; a 10-character logo at 20 points
                            ' starts at CentroPagina - 100.
                            e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, brushLogo, CentroPagina - ((My.MySettings.Default.Logo.Length / 2) * My.MySettings.Default.FuenteLogo.SizeInPoints), 80)
                        Else
                            ' The same width approximation is used with the 10-point title font.
                            e.Graphics.DrawString(InicioCarga.NOMBREPrograma, FuenteTitulo, brushTitulo, CentroPagina - ((InicioCarga.NOMBREPrograma.Length / 2) * FuenteTitulo.SizeInPoints), 100)
                            y = y + altoFont
                        End If
                    End If
                    Dim nombre_cliente As String = ""
                    Dim Domicilio_Cliente As String = ""
                    Dim Datos_Localidad As String = ""
                    Dim Datos_Provincia As String = ""
                    Dim Datos_Codigo_Postal As String = ""
                    Dim Datos_Telefono As String = ""
                    Dim Cod_Cond_IVA As String = ""
                    Dim Datos_CUIT As String = ""
                    Dim Datos_ingresos_brutos As String = ""
                    Dim Datos_Email As String = ""
                    Dim Datos_frase As String = ""
                    Dim Datos_web As String = ""
                    Dim Cond_IVA As String = ""
                    Dim DescripcionComp As String = ""
                    ' These strings are passed in empty and printed afterwards as the business
                    ' header; the same variables are later passed to BuscarCliente as well.
                    BuscarConfiguracionComercio(nombre_cliente, Domicilio_Cliente, Datos_Localidad, Datos_Provincia, Datos_Codigo_Postal, Datos_Telefono, Cod_Cond_IVA, Datos_CUIT, Datos_ingresos_brutos, Datos_Email, Datos_frase, Datos_web, Cond_IVA, DescripcionComp)
                    ' y is reset to a fixed position here, so the altoFont step added after
                    ' drawing the program name has no effect on the layout.
                    y = 40 'Mostrar a partir de la linea 
                    ' The small box at the top center frames the invoice letter; dot-matrix ticket
                    ' mode skips all rectangle drawing.
                    If Not My.Settings.MatrizPuntosTickets Then e.Graphics.DrawRectangle(Pens.Black, CentroPagina - 15, 20, 25, 25)
                    Dim TipoFactura As Char = ""
                    Dim DocTC As Byte = InicioCarga.TipoDocImpreso

                    ' The document table is cleared and reloaded from the database on every page,
                    ' so each callback queries it again.
                    DocumentosCajadbDataTable.Clear()
                    DocumentosCajadbAdapter.Fill(DocumentosCajadbDataTable)
                    ' The filter concatenates the numeric document type, such as "Codigo =1",
                    ' which returns the configuration row for that document.
                    DocRows = DocumentosCajadbDataTable.Select("Codigo =" & DocTC)

                    If DocRows.Length > 0 Then
                        ' If the TipoFactura column cannot be converted to Char (for example a
                        ' null), the exception is swallowed and the letter keeps its initial
                        ' value.
                        Try
                            TipoFactura = DocRows(0)("TipoFactura")
                        Catch
                        End Try
                    Else
                        TipoFactura = ""
                    End If

                    ' The letter is drawn at CentroPagina - 10 and y - 15 (25), which places it
                    ' inside the box drawn at 20..45.
                    e.Graphics.DrawString(TipoFactura, FuenteTitulo, Brushes.Black, CentroPagina - 10, y - 15)    ' imprimo Letra
                    Dim DescDoc As String
                    If DocRows.Length > 0 Then
                        DescDoc = DocRows(0)("TipoDocumento")
                    Else
                        ' Without a matching document row the title falls back to the word shown
                        ' here.
                        DescDoc = "Ticket"
                    End If

                    ' From here on CentroPagina is no longer the page center but the left edge of
                    ' the right-hand header column, 260 units from the right edge.
                    CentroPagina = (Mywidth - 260)
                    ' The number joins the NCF setting, the sale number and the customer code
                    ' padded to five digits; a customer code of 42 prints as 00042.
                    e.Graphics.DrawString(DescDoc & " N°:" & My.Settings.NCF & "-" & InicioCarga.NroVenta.ToString & "-" & Format(Val(TCodigo.Text), "00000"), FuenteTitulo, brushTitulo, CentroPagina, y)
                    y = y + fabold
                    e.Graphics.DrawString("Caja Nº " & CStr(InicioCarga.NroCaja) & " Nro. Empleado: " & CStr(InicioCarga.NroCodVendedor), FuenteNegritaSub, brushTitulo, CentroPagina, y)
                    y = y + fabold
                    e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), FuenteNegritaSub, brushTitulo, CentroPagina, y)
                    y = y + fabold
                    e.Graphics.DrawString("Nro CUIT:" & Datos_CUIT, FuenteSubTextoDet, Brushes.Black, CentroPagina, y)
                    y = y + fabold
                    e.Graphics.DrawString("Ing. Brutos:" & Datos_ingresos_brutos, FuenteSubTextoDet, Brushes.Black, CentroPagina, y)
                    y = y + fabold
                    e.Graphics.DrawString("Cond. IVA:" & Cod_Cond_IVA & " " & Cond_IVA, FuenteSubTextoDet, Brushes.Black, CentroPagina, y)
                    y = y + fabold
                    ' nroPagina and copias are form fields that persist across page callbacks and
                    ' are advanced at the end of this method.
                    e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, FuenteSubTextoDet, Brushes.Black, CentroPagina, y)
                    'Datos del cliente
                    y = 40
                    ' The left column starts again at y = 40 with the current date and time,
                    ' followed by the business details from y = 60.
                    e.Graphics.DrawString(Now, FuenteTitulo, brushTitulo, 35, y)
                    y = 60
                    e.Graphics.DrawString(nombre_cliente, FuenteSubTextoDet, Brushes.Black, 35, y)
                    y = y + fabold
                    e.Graphics.DrawString(Domicilio_Cliente, FuenteSubTextoDet, Brushes.Black, 35, y)
                    y = y + fabold
                    e.Graphics.DrawString("(" & Datos_Codigo_Postal & ") " & Datos_Localidad & " " & Datos_Provincia, FuenteSubTextoDet, Brushes.Black, 35, y)
                    y = y + fabold
                    e.Graphics.DrawString("Tél: " & Datos_Telefono, FuenteSubTextoDet, Brushes.Black, 35, y)
                    y = y + fabold
                    e.Graphics.DrawString("Email: " & Datos_Email, FuenteSubTextoDet, Brushes.Black, 35, y)
                    ' Fixed boxes: the header from 20 to 170, two customer bands 170-230 and
                    ' 230-290, and a shaded column-title band at 290-310.
                    If Not My.Settings.MatrizPuntosTickets Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, 20, Mywidth - 40, 150)
                        e.Graphics.DrawRectangle(Pens.Black, 20, 170, Mywidth - 40, 60) ' Rectangulo recepetor
                        e.Graphics.DrawRectangle(Pens.Black, 20, 230, Mywidth - 40, 60) ' Rectangulo recepetor
                        ' Rectangulo Descripcion del Detalle
                        e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, Mywidth - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, 290, Mywidth - 40, 20)
                        ' Three footer bands sit 70, 50 and 30 units above maxLine; the totals
                        ' below are drawn inside them.
                        e.Graphics.FillRectangle(Brushes.LightBlue, 20, maxLine - 70, Mywidth - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, maxLine - 70, Mywidth - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, maxLine - 50, Mywidth - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, maxLine - 30, Mywidth - 40, 20)
                    End If
                    Dim Datos_Domicilio As String = ""
                    Dim Datos_Pais As String = ""
                    Dim Datos_CUIT_Cliente As String = ""
                    Dim Datos_IB_Cliente As String = ""
                    Dim Datos_Recargo As String = ""
                    Dim DescLista As String = ""
                    Dim Datos_Saldo As String = ""
                    Dim Descuento As String = ""
                    Dim Email As String = ""
                    Dim Datos_Num_Documento As String = ""

                    Dim ClienteImprimirB As Boolean = False
                    Dim VentasImprimirB As Boolean = False
                    Dim Datos_Nota As String = ""
                    Dim Datos_Cod_Cond_IVA As String = ""
                    Dim Codigo_Vendedor As Integer
                    ' The customer code is taken from TCodigo with Val, so non-numeric text gives
                    ' 0 and skips the customer block.
                    InicioCarga.Cliente = Val(TCodigo.Text)
                    If InicioCarga.Cliente > 0 Then
                        ' Datos_Localidad, Datos_Provincia, Datos_Codigo_Postal, Datos_Telefono
                        ' and Datos_Email are shared with the business header, but those values
                        ' were already drawn, so reusing the variables does not change the printed
                        ' header.
                        BuscarCliente(InicioCarga.Cliente, Mystr, Datos_Domicilio, Datos_Localidad, Datos_Provincia, Datos_Codigo_Postal, Datos_Telefono, Datos_Pais, Datos_CUIT_Cliente, Datos_IB_Cliente, Datos_Email, Datos_Recargo, DescLista, Datos_Saldo, Descuento, Email, Datos_Num_Documento, ClienteImprimirB, VentasImprimirB, Datos_Nota, Datos_Cod_Cond_IVA, Codigo_Vendedor, DescripcionComp)
                        y = 175
                        ' Mystr is passed to BuscarCliente and printed right after the customer
                        ' code.
                        e.Graphics.DrawString("Cliente: " & CStr(InicioCarga.Cliente) & " " & Mystr & " Documento: " & Datos_Num_Documento, FuenteNegritaSub, brushTitulo, 35, y)
                        y = y + fabold
                        e.Graphics.DrawString(My.MySettings.Default.IT & ": " & Datos_CUIT_Cliente & "  Cond. " & My.MySettings.Default.IVA & ": " & Datos_Cod_Cond_IVA, FuenteNegritaSub, brushTitulo, 35, y)
                        y = y + fabold
                        e.Graphics.DrawString("Domicilio: " & Datos_Domicilio & "  Localidad: " & Datos_Localidad & " Provincia: " & Datos_Provincia, FuenteNegritaSub, brushTitulo, 35, y)
                        y = y + fabold
                        y = y + fabold
                        y = y + fabold
                    End If
                    ' The page is first marked as the last one; the branch at the end of the
                    ' method decides the final value.
                    e.HasMorePages = False
                    ' y is recomputed here so the note always lands five header spacings below
                    ' 175, whether or not the customer block was printed.
                    y = 175 + (5 * fabold)
                    e.Graphics.DrawString(Nota.Text, FuenteSubTextoDet, brushTitulo, 40, y)
                    ' The footer text is placed 150 units from the right edge, just above the
                    ' drawing limit.
                    e.Graphics.DrawString("ventas.example", FuenteSubtitulo, brushTitulo, Mywidth - 150, maxLine - 10)        ' pie de pagina

                    ' Type 1 documents get extra columns for the IVA rate, the IVA amount and the
                    ' total including IVA; every other type gets code, description, quantity, unit
                    ' price and subtotal.
                    If InicioCarga.TipoDocImpreso = 1 Then
                        y = 295
                        e.Graphics.DrawString("Codigo", FuenteSubTextoDet, brushTitulo, 30, y) 'dibuja la linea por cada producto 
                        ' Column x positions grow with rango; with rango = 80 the description
                        ' starts at 80, quantity at 200 and the last column at 570.
                        e.Graphics.DrawString("Descripcion", FuenteSubTextoDet, brushTitulo, 40 + (rango / 2), y)
                        e.Graphics.DrawString("Cantidad", FuenteSubTextoDet, brushTitulo, 120 + rango, y)
                        e.Graphics.DrawString("Precio/U", FuenteSubTextoDet, brushTitulo, 180 + rango, y)
                        e.Graphics.DrawString("SubTotal", FuenteSubTextoDet, brushTitulo, 260 + rango, y)
                        e.Graphics.DrawString(My.MySettings.Default.IVA & "%", FuenteSubTextoDet, brushTitulo, 360 + rango, y)
                        e.Graphics.DrawString("Subtotal " & My.MySettings.Default.IVA, FuenteSubTextoDet, brushTitulo, 410 + rango, y)
                        e.Graphics.DrawString("Total con " & My.MySettings.Default.IVA, FuenteSubTextoDet, brushTitulo, 490 + rango, y)
                        y = y + altoFont
                    Else
                        y = 295
                        e.Graphics.DrawString("Codigo", FuenteSubTextoDet, brushTitulo, 30, y) 'dibuja la linea por cada producto 
                        ' In the shorter layout only the numeric columns are shifted by rango,
                        ' while code and description stay at fixed positions.
                        e.Graphics.DrawString("Descripcion", FuenteSubTextoDet, brushTitulo, 160, y)
                        e.Graphics.DrawString("Cantidad", FuenteSubTextoDet, brushTitulo, rango + 320, y)
                        e.Graphics.DrawString("Precio/U", FuenteSubTextoDet, brushTitulo, rango + 390, y)
                        e.Graphics.DrawString("SubTotal", FuenteSubTextoDet, brushTitulo, rango + 470, y)
                        y = y + altoFont
                    End If
                End If
                Dim subtotalNeto As Decimal = 0
                Dim cantidad As Decimal = 0
                Dim precio As Decimal = 0
                Dim SubtotalIVA As Decimal = 0
                Dim Art As String = TCodigo.Text
                Dim Detalle As String = "Pago de Cuenta Corriente: "
                Dim SubTotalCIVA As Decimal = 0
                Dim IVa As Decimal = 0
                Dim Signo As Char = ""
                ' Detail rows start just below the shaded column-title band at 290-310.
                y = 315
                ' NroLinea is 1, so the loop body runs once when linea is 0 and not at all on
                ' later passes where linea is already 1 or more.
                For IndiceLinea As Long = linea To (NroLinea - 1)
                    ' The sign is always "+", so only the "+" branches of the Select Case blocks
                    ' below are taken.
                    Signo = Mid("+", 1, 1)
                    Art = TCodigo.Text
                    Detalle = "Pago de Cuenta Corriente:"
                    cantidad = 1
                    ' Commas are turned into dots before parsing with the invariant culture, so
                    ' "150,75" reads as 150.75; text with a thousands separator, such as
                    ' "1.234,50", fails to parse and ends in the Catch block.
                    SubTotalCIVA = Decimal.Parse(Pago.Text.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                    ' The IVA rate is fixed at 21 percent for this payment line.
                    IVa = 21
                    e.HasMorePages = False
                    If InicioCarga.TipoDocImpreso = 1 Then
                        If Not My.Settings.MatrizPuntosTickets Then e.Graphics.DrawRectangle(Pens.Black, 20, y, Mywidth - 40, Math.Round(CDec(altoFont), 0))
                        e.Graphics.DrawString(Art, FuenteTextoDetalle, Brushes.Black, 25, y) 'dibuja la linea por cada producto 
                        e.Graphics.DrawString(Detalle, FuenteTextoDetalle, Brushes.Black, 40 + (rango / 2), y)
                        e.Graphics.DrawString(cantidad, FuenteTextoDetalle, Brushes.Black, 140 + rango, y)
                        ' The entered amount is treated as IVA-inclusive: 121 / (1 + 21/100) gives
                        ' a net price of 100.
                        precio = SubTotalCIVA / (1 + IVa / 100) ' Descontamos el IVA que suma adelante cuando se totaliza los impuestos.
                        e.Graphics.DrawString(precio, FuenteTextoDetalle, Brushes.Black, 180 + rango, y)
                        'calculamos el subtotal SIN IVA
                        subtotalNeto = cantidad * precio
                        ' With sign "+" and quantity 1, TotalNeto grows by the net price; for 121
                        ' entered it adds 100.
                        Select Case Signo
                            Case "+"c
                                TotalNeto = TotalNeto + subtotalNeto
                            Case "-"c
                                TotalNeto = TotalNeto - subtotalNeto
                            Case "B"c
                                ' Signo B = B es ANULACION = RESTA LOS DEVUELTOS = DIMINUYE IMPORTE TOTAL impuestosNeto son los totales si es facura A NO INCLUYE IVA
                                TotalNeto = TotalNeto - subtotalNeto
                            Case "C"c
                                TotalNeto = TotalNeto + subtotalNeto
                        End Select
                        ' In this layout the amounts are drawn with Decimal's default string
                        ' conversion and no currency format.
                        e.Graphics.DrawString(subtotalNeto, FuenteTextoDetalle, Brushes.Black, 260 + rango, y)
                        e.Graphics.DrawString(Format(IVa, "00.00").ToString, FuenteTextoDetalle, Brushes.Black, 350 + rango, y)
                        ' The IVA part is the gross amount minus its net value: 121 - 100 = 21,
                        ' multiplied by the quantity.
                        SubtotalIVA = (SubTotalCIVA - (SubTotalCIVA / (1 + IVa / 100))) * cantidad
                        e.Graphics.DrawString(SubtotalIVA.ToString, FuenteTextoDetalle, Brushes.Black, 410 + rango, y)
                        e.Graphics.DrawString(SubTotalCIVA * cantidad, FuenteTextoDetalle, Brushes.Black, 490 + rango, y)
                        ' The sign character is drawn at 480 + rango, next to the total-with-IVA
                        ' column.
                        e.Graphics.DrawString(Signo, FuenteTextoDetalle, Brushes.Black, 480 + rango, y)

                        Select Case Signo
                            Case "+"c
                                TotalIVA = TotalIVA + SubtotalIVA
                            Case "-"c
                                TotalIVA = TotalIVA - SubtotalIVA
                            Case "B"c
                                ' Signo B = B es ANULACION = RESTA LOS DEVUELTOS = DIMINUYE IMPORTE TOTAL impuestosNeto son los totales si es facura A NO INCLUYE IVA
                                TotalIVA = TotalIVA - SubtotalIVA
                            Case "C"c
                                TotalIVA = TotalIVA + SubtotalIVA  ' Lleva los impuestos 
                        End Select
                    Else
                        ' In the non-type-1 layout the row gets its own box and the columns line
                        ' up with the shorter header.
                        If Not My.Settings.MatrizPuntosTickets Then e.Graphics.DrawRectangle(Pens.Black, 20, y, Mywidth - 40, Math.Round(CDec(altoFont), 0))
                        e.Graphics.DrawString(Art, FuenteTextoDetalle, Brushes.Black, 25, y) 'dibuja la linea por cada producto 
                        e.Graphics.DrawString(Detalle.ToString(), FuenteTextoDetalle, Brushes.Black, 160, y)
                        e.Graphics.DrawString(cantidad, FuenteTextoDetalle, Brushes.Black, rango + 340, y)
                        ' This branch is only reached when the type is not 1, so precio is always
                        ' the full entered amount here.
                        If InicioCarga.TipoDocImpreso = 1 Then
                            precio = SubTotalCIVA / (1 + IVa / 100)
                        Else
                            precio = SubTotalCIVA
                        End If

                        ' Amounts are formatted as currency, using a format string built from "C"
                        ' followed by InicioCarga.D.
                        e.Graphics.DrawString(Format(precio, "C" & InicioCarga.D), FuenteTextoDetalle, Brushes.Black, rango + 390, y)
                        'calculamos el subtotal 
                        If (InicioCarga.TipoDocImpreso = 9) Then
                            cantidad = cantidad * -1
                        End If
                        ' Here subtotalNeto is the gross amount, so TotalNeto for these documents
                        ' accumulates the amount as entered.
                        subtotalNeto = cantidad * precio
                        Select Case Signo
                            Case "+"c
                                TotalNeto = TotalNeto + subtotalNeto
                            Case "-"c
                                TotalNeto = TotalNeto - subtotalNeto
                            Case "B"c
                                ' Signo B = B es ANULACION = RESTA LOS DEVUELTOS = DIMINUYE IMPORTE TOTAL impuestosNeto son los totales si es facura A NO INCLUYE IVA
                                TotalNeto = TotalNeto - subtotalNeto
                            Case "C"c
                                TotalNeto = TotalNeto + subtotalNeto  ' Lleva los impuestos 
                        End Select
                        e.Graphics.DrawString(Format(subtotalNeto, "C" & InicioCarga.D), FuenteTextoDetalle, Brushes.Black, rango + 470, y)
                        ' The IVA part is still accumulated into TotalIVA, but it is printed only
                        ' in the type 1 totals.
                        SubtotalIVA = (SubTotalCIVA - (SubTotalCIVA / (1 + IVa / 100))) * cantidad
                        Select Case Signo
                            Case "+"c
                                TotalIVA = TotalIVA + SubtotalIVA
                            Case "-"c
                                TotalIVA = TotalIVA - SubtotalIVA
                            Case "B"c
                                ' Signo B = B es ANULACION = RESTA LOS DEVUELTOS = DIMINUYE IMPORTE TOTAL impuestosNeto son los totales si es facura A NO INCLUYE IVA
                                TotalIVA = TotalIVA - SubtotalIVA
                            Case "C"c
                                TotalIVA = TotalIVA + SubtotalIVA ' Lleva los impuestos 
                        End Select
                    End If
                    ' lineheight counts rows on the current page; linea advances the position kept
                    ' in the form field, so the next page resumes after the last printed row.
                    lineheight = lineheight + 1
                    y = y + altoFont
                    linea += 1
                    ' A new page is forced when y comes within 75 units of maxLine or when the row
                    ' count reaches the per-page limit chosen at the top.
                    If ((y >= (maxLine - 75)) Or (lineheight >= Encabezado_alto)) Then
                        Sinsalto = True
                        lineheight = 0  ' Fuerza a una Nueva pagina
                        ' The continuation notice is drawn in the footer area and shows the next
                        ' page number.
                        e.Graphics.DrawString("Sigue en Pagina " & CInt(nroPagina + 1) & "...", FuenteTitulo, brushTitulo, Mywidth - 160, maxLine - 47)    ' Ponesupie de pagina Sigue 
                        Exit For
                    End If

                Next
                ' Agregado para que imprima los pies de pagina en todas las hojas.
                y = maxLine - 65
                ' Totals, balance and the red total are printed only after every detail row has
                ' been drawn, so continuation pages show only the footer bands.
                If linea >= NroLinea Then
                    e.Graphics.DrawString("Total Neto :" & Format(TotalNeto, "C" & InicioCarga.D), FuenteTitulo, brushTitulo, 35, y)
                    'realizo la totalizacion de la FACTRURA Sumando Neto mas IVA
                    y = y + (fabold + 5)
                    ' Only type 1 documents show the IVA total and the net plus IVA total; with
                    ' 121 entered these read 21 and 121.
                    If InicioCarga.TipoDocImpreso = 1 Then
                        e.Graphics.DrawString("Total " & My.MySettings.Default.IVA & " :" & Format(TotalIVA, "C" & InicioCarga.D), FuenteTitulo, brushTitulo, 35, y)
                        y = y + (fabold + 5)
                        e.Graphics.DrawString("Total :" & Format(TotalNeto + TotalIVA, "C" & InicioCarga.D), FuenteTitulo, brushTitulo, 35, y)
                        y = y + (fabold + 5)
                    End If
                    ' The balance line sits 10 units above maxLine, on the same baseline as the
                    ' footer text.
                    y = maxLine - 10
                    InicioCarga.Cliente = Val(TCodigo.Text)
                    ' SaldoCliente returns text, which is normalized below before formatting.
                    SaldoFinal = SaldoCliente(InicioCarga.Cliente)
                    If InicioCarga.Cliente > 0 Then
                        ' Val reads only a dot as the decimal separator, so the comma is replaced
                        ' first; "150,75" becomes 150.75.
                        e.Graphics.DrawString("Su Saldo en Cuenta Corriente N° " & InicioCarga.Cliente & " es: " & Format(Val(SaldoFinal.Replace(",", ".")), "C" & InicioCarga.D), FuenteTitulo, brushTitulo, 35, y)
                    End If
                    ' The red total shows SubTotalCIVA, the amount parsed from Pago in the detail
                    ' loop, prefixed with the currency from InicioCarga.Divisa.
                    e.Graphics.DrawString("Total : " & InicioCarga.Divisa() & " " & Format(SubTotalCIVA, "C" & InicioCarga.D), FuenteTitulo, Brushes.Red, Mywidth - 155, maxLine - 65)
                    ' NumTicket records the sale number of the printed receipt.
                    NumTicket = CStr(InicioCarga.NroVenta)
                End If
                ' When the receipt is complete and copias is below 1, copias becomes 1 and the
                ' counters and totals are reset, then another page is requested: starting from 0,
                ' the first pass prints "Copia Nro: 0" and the second prints the copy.
                If (linea >= NroLinea) And copias < 1 Then
                    copias += 1
                    linea = 0
                    TotalNeto = 0
                    TotalIVA = 0
                    nroPagina = 1
                    e.HasMorePages = True
                    Exit Sub
                ElseIf Sinsalto Then
                    ' After a forced page break, linea and the running totals are kept, so the
                    ' next page continues the same receipt with the following page number.
                    e.HasMorePages = True
                    nroPagina += 1
                Else
                    ' The job ends here: the state is reset for the next print, with copias left
                    ' at 1 and the page number back to 1.
                    e.HasMorePages = False
                    linea = 0
                    copias = 1
                    nroPagina = 1
                    TotalNeto = 0
                    TotalIVA = 0
                End If
            Catch exc As Exception
                ' Any failure, such as an unparsable amount or a database error, stops the job and
                ' shows the exception message.
                e.HasMorePages = False
                MsgBox(exc.Message)
            Finally
                ' The fonts and title brush created above are disposed whether the page printed or
                ' failed.
                FuenteTitulo.Dispose()
                brushTitulo.Dispose()
                FuenteSubtitulo.Dispose()
                FuenteTextoDetalle.Dispose()
                FuenteSubTextoDet.Dispose()
                FuenteNegritaSub.Dispose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Ticket pages use the same renderer; for document type 9 it draws nothing.
    ''' </summary>
    Private Sub ImprimirTicket_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles ImprimirTicket.PrintPage
        ImprimeABCX(e)
    End Sub

    ''' <summary>
    ''' Invoice pages share the renderer and its form-level page and copy state with the ticket
    ''' document.
    ''' </summary>
    Private Sub ImprimirFacturaBCX_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles ImprimirFacturaBCX.PrintPage
        ImprimeABCX(e)
    End Sub
End Class
