' Draws one page of a printed current-account payment receipt for a supplier, and is meant to run
' once per PrintPage event with the event arguments passed straight through. Each page gets a
' header with a logo or title, a document letter and title looked up by document code, the
' business and supplier details, and column captions. A single body line comes from the form's
' text boxes, and the totals and the supplier balance are printed after it. Progress is kept in
' class-level fields (linea, nroPagina, copias, TotalNeto, TotalIVA) that survive between calls.
' The printing loop must keep calling this method while HasMorePages comes back True, because
' pagination and the second copy depend on that.
Imports System.Data.OleDb
Partial Class ABMProveedores
    Inherits System.Windows.Forms.Form

#Region "Impresion"


    ''' <summary>
    ''' Builds one page from PrintPageEventArgs and sets e.HasMorePages. The decision to print again
    ''' rests on the shared counters, so those fields must hold their reset values (linea 0, totals
    ''' 0) before the first page of a job.
    ''' </summary>
    Public Sub ImprimeABCX(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Document code 9 prints nothing at all: the method returns before any drawing or counter
        ' change.
        If InicioCarga.TipoDocImpreso = 9 Then
            Exit Sub
        End If

        'la variabe linea almacena la cantidad de lineas del pedido
        'aqui se definen dos variables para manejar la posicion en el papel
        Dim AltoHoja As Integer
        Dim AnchoHoja As Integer

        ' MarginBounds is opened by the With block, but only .Top is read from it. Every other
        ' coordinate below is an absolute page position in the Graphics units of the event.
        With e.MarginBounds
            Dim MYT As Integer
            MYT = .Top

            Dim linApriete As Integer = 0
            Dim Proceso As Boolean = False
            ' cantLineas is the number of body lines per receipt, and it stays 1 here, so each
            ' pass prints at most one detail row.
            Dim cantLineas As Integer = 1
            Dim numLin As Integer = 1
            Dim MC As Integer
            Dim seguido As Integer = 0
            Dim tamFont As Integer
            Dim Tick50 As Integer
            Dim MargenArriba As Integer
            Dim Marg As Integer

            'Ajustar margenes y cantidad de lineas
            'Tamaño de fuente
            tamFont = My.MySettings.Default.TamañoFuente.SizeInPoints

            'definiendo el margen de arriba
            MargenArriba = 15

            'seteando el tamaño del pedido
            If My.MySettings.Default.Apaisada = True Then
                seguido = 18
                MargenArriba = 50
            ElseIf My.MySettings.Default.MediaHoja = True Then
                ' Because cantLineas is 1, the half-sheet layout is chosen whenever the font size
                ' is 19 points or less. For example, a 10 pt font gives 1 <= 10, so the page is
                ' split in two (numLin 2) with a 15-unit top margin. A font of 20 pt or more falls
                ' back to the full-sheet values.
                If cantLineas <= 20 - tamFont Then
                    numLin = 2
                    seguido = 9
                    MargenArriba = 15
                Else
                    seguido = 30
                    MargenArriba = 50
                End If

            Else
                seguido = 30
                MargenArriba = 50
            End If
            'MARGEN DE ABAJO DE LA PAGINA
            AltoHoja = CInt(e.PageSettings.Bounds.Height / numLin - MargenArriba)
            AnchoHoja = e.PageSettings.Bounds.Width - 15


            'Imprimiendo la parte superior de la factura
            '------------------------------------------------------------------------------------------------------

            'las fuentes para imprimir la factura
            Dim gran As New Font("arial", 10, FontStyle.Bold)
            Dim blk As New SolidBrush(Color.Black)
            Dim pie As New Font("arial", 7, FontStyle.Regular)
            Dim drg As New Font("arial", tamFont, FontStyle.Regular)
            Dim pb As New Font("arial", 9, FontStyle.Bold)

            Dim pbn As New Font("arial", 10, FontStyle.Regular)

            'las variables contenedoras para obtenener el tamaño de las letras
            'variables
            Dim Altofont As Single
            Dim Altofont1 As Single

            Altofont = drg.GetHeight(e.Graphics)
            Altofont1 = pb.GetHeight(e.Graphics)


            MC = My.MySettings.Default.MC
            ' Tick50 is half the detail font size, and Marg scales it by the MC setting to shift
            ' the right-hand columns. For example, a 10 pt font with MC = 10 gives Tick50 5 and
            ' Marg 50, so "Precio/U" on a type 1 document lands at x = 230.
            Tick50 = CInt(drg.SizeInPoints / 2)
            Marg = (MC * Tick50)
            Dim XR As Integer

            ' XR starts as the horizontal centre of the sheet and is used to centre the logo and
            ' the document-letter box. It is reassigned further down to the start of the
            ' right-hand header column.
            XR = CInt(AnchoHoja / 2)

            Try
                ' linApriete is still 0 at this point on every call, so the full header is redrawn
                ' on each page, including continuation pages and the second copy.
                If linApriete = 0 Then
                    Dim PIC2 As Image = Nothing
                    ' A logo image is used only when the setting asks for it and the image file
                    ' exists next to the executable. If the setting asks for an image but the file
                    ' is missing, neither the image nor the text title is drawn.
                    If My.MySettings.Default.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") Then

                        'Titulo 
                        'Logo
                        PIC2 = Image.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")

                        If Not (IsNothing(PIC2)) Then
                            ' The logo is drawn into a fixed 300 by 100 box centred on the sheet,
                            ' 50 units from the top, regardless of the image's own aspect ratio.
                            e.Graphics.DrawImage(PIC2, XR - 150, 50, 300, 100)

                            If (My.MySettings.Default.MarcadeAgua = True) Then
                                Dim ImageAttributes As New Drawing.Imaging.ImageAttributes()
                                ' Define a ColorMatrix that adjusts the red, 
                                ' green, blue and alpha components of the pixels  
                                ' in an RGBA array.
                                Dim ColorMatrix As Drawing.Imaging.ColorMatrix = New System.Drawing.Imaging.ColorMatrix(New Single()() _
                                       {New Single() {1, 0, 0, 0, 0}, _
                                        New Single() {0, 1, 0, 0, 0}, _
                                        New Single() {0, 0, 1, 0, 0}, _
                                        New Single() {0, 0, 0, 0.5, 0}, _
                                        New Single() {0.5, 0.5, 0.5, 0, 0}})
                                ' Associate the attributes object with the Color adjustment  
                                ' type to adjust and the ColorMatrix to apply to an image or   
                                ' graphic.
                                ImageAttributes.SetColorMatrix(ColorMatrix, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Default)
                                ' Get the height and width of the image.
                                Dim imageWidth As Integer = PIC2.Width
                                Dim imageHeight As Integer = PIC2.Height
                                ' The watermark rectangle starts one sixth of the page height plus
                                ' 150 down. With a page 1100 units tall that is 183 + 150 = 333,
                                ' and on a full sheet (AltoHoja 1050) its height is 1050 - 183 -
                                ' 250 = 617. In half-sheet mode (AltoHoja 535) the height shrinks
                                ' to 102.
                                Dim SextoAlto As Integer = CInt(e.PageBounds.Height / 6)

                                ' Draw the faded image.
                                e.Graphics.DrawImage(PIC2, _
                                    New Drawing.Rectangle(40, _
                                        SextoAlto + 150, AnchoHoja - 75, AltoHoja - SextoAlto - 250), _
                                          0, 0, _
                                          imageWidth, imageHeight, Drawing.GraphicsUnit.Pixel, ImageAttributes)
                            End If

                            ' Disposing the image releases the file that Image.FromFile keeps
                            ' open, so the logo file is not held locked between pages.
                            PIC2.Dispose()
                        End If

                    ElseIf My.MySettings.Default.SeleccionLogo = False Then
                        If Not (My.MySettings.Default.Logo = "") And (Not IsNothing(My.MySettings.Default.FuenteLogo)) Then

                            Dim bs As Brush
                            bs = New SolidBrush(My.MySettings.Default.ColorLogoFore)
                            ' The text logo is centred only roughly: it is moved left by half its
                            ' character count times its point size. For example, a 3-character
                            ' title in a 12 pt font starts 18 units left of centre.
                            e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, bs, XR - (My.MySettings.Default.Logo.Length / 2) * My.MySettings.Default.FuenteLogo.SizeInPoints, 80)
                        Else
                            e.Graphics.DrawString(InicioCarga.NOMBREPrograma, gran, blk, XR - (InicioCarga.NOMBREPrograma.Length / 2) * gran.SizeInPoints, 100)
                            MYT = CInt(MYT + Altofont)
                        End If
                    End If

                    Dim Negocio As String = ""
                    Dim Domicilio As String = ""
                    Dim Localidad As String = ""
                    Dim Provincia As String = ""
                    Dim CodPostal As String = ""
                    Dim Telefono As String = ""
                    Dim CondIva As String = ""
                    Dim cuit As String = ""
                    Dim IBrutos As String = ""
                    Dim EMail As String = ""
                    Dim Web As String = ""
                    Dim Pais As String = ""
                    Dim TipoEmpresa As String = ""
                    Dim TipoFac As String = ""

                    ' The empty locals are handed to BuscarConfiguracionComercio and then printed
                    ' in the two header columns below.
                    BuscarConfiguracionComercio(Negocio, Domicilio, Localidad, Provincia, CodPostal, Telefono, CondIva, cuit, IBrutos, EMail, Web, Pais, TipoEmpresa, TipoFac)
                    ' The vertical position restarts at an absolute 40 here, so the line height
                    ' added after the program name above has no effect on the layout.
                    MYT = 40
                    If Not My.MySettings.Default.MatrizPuntosTickets Then
                        e.Graphics.DrawRectangle(Pens.Black, XR - 15, 20, 25, 25)
                    End If

                    Dim CodCmpCh As Char = ""
                    ' CByte throws for a document code outside 0 to 255, which ends the page
                    ' through the outer Catch.
                    Dim CodCmp As Byte = CByte(InicioCarga.TipoDocImpreso)
                    DocumentosCajadbDataTable.Clear()
                    ' The document-type table is cleared and reloaded from the database on every
                    ' page, then filtered to the row whose Codigo matches the document being
                    ' printed.
                    DocumentosCajadbAdapter.Fill(DocumentosCajadbDataTable)
                    DocRows = DocumentosCajadbDataTable.Select("Codigo =" & CodCmp)
                    If DocRows.Length > 0 Then
                        Try
                            ' A TipoFactura value that cannot be read as a Char is swallowed here,
                            ' so the letter box keeps its initial value instead of aborting the
                            ' print.
                            CodCmpCh = DocRows(0)("TipoFactura")
                        Catch
                        End Try
                    Else
                        CodCmpCh = ""
                    End If
                    e.Graphics.DrawString(CodCmpCh, gran, System.Drawing.Brushes.Black, XR - 10, MYT - 15)
                    Dim TituloDoc As String
                    If DocRows.Length > 0 Then
                        TituloDoc = DocRows(0)("TipoDocumento")
                    Else
                        TituloDoc = "Ticket"
                    End If

                    ' From here on XR marks the right-hand header column, which starts 260 units
                    ' in from the right edge of the sheet.
                    XR = AnchoHoja - 260

                    ' The number is built from the NCF setting, the purchase number and the code
                    ' in txtFields0 padded to five digits. For example, NCF "0001", purchase 7 and
                    ' code "42" print as "0001-7-00042". Text that Val cannot read becomes
                    ' "00000".
                    e.Graphics.DrawString(TituloDoc & " N°:" & My.MySettings.Default.NCF & "-" & InicioCarga.NroCompra.ToString & "-" & Format(Val(txtFields0.Text), "00000"), gran, blk, XR, MYT)

                    'Datos del vendedor
                    MYT = CInt(MYT + Altofont1)
                    e.Graphics.DrawString("Caja Nº " & InicioCarga.NroCaja & " Nro. Empleado: " & InicioCarga.NroCodVendedor, pbn, blk, XR, MYT)


                    MYT = CInt(MYT + Altofont1)

                    e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), pbn, blk, XR, MYT)
                    MYT = CInt(MYT + Altofont1)

                    e.Graphics.DrawString("Nro CUIT:" & cuit, pb, Brushes.Black, XR, MYT)
                    MYT = CInt(MYT + Altofont1)

                    e.Graphics.DrawString("Ing. Brutos:" & IBrutos, pb, Brushes.Black, XR, MYT)

                    MYT = CInt(MYT + Altofont1)

                    e.Graphics.DrawString("Cond. IVA:" & CondIva & " " & TipoEmpresa, pb, Brushes.Black, XR, MYT)
                    MYT = CInt(MYT + Altofont1)

                    ' The page and copy numbers come from the shared counters, so a continuation
                    ' page or the second copy shows the values set at the end of the previous
                    ' call.
                    e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, pb, Brushes.Black, XR, MYT)
                    ' The left header column restarts at the same height as the right one and
                    ' prints the current date and time, then the business name and address lines
                    ' from y = 60.
                    MYT = 40

                    'CabeceraPrincipal

                    e.Graphics.DrawString(Now(), gran, blk, 35, MYT)

                    'Datos de la empresa
                    MYT = 60
                    e.Graphics.DrawString(Negocio, pb, Brushes.Black, 35, MYT)
                    MYT = CInt(MYT + Altofont1)

                    e.Graphics.DrawString(Domicilio, pb, Brushes.Black, 35, MYT)
                    MYT = CInt(MYT + Altofont1)

                    e.Graphics.DrawString("(" & CodPostal & ") " & Localidad & " " & Provincia, pb, Brushes.Black, 35, MYT)

                    MYT = CInt(MYT + Altofont1)

                    e.Graphics.DrawString("Tél: " & Telefono, pb, Brushes.Black, 35, MYT)

                    MYT = CInt(MYT + Altofont1)

                    e.Graphics.DrawString("Email: " & EMail, pb, Brushes.Black, 35, MYT)


                    ' When the dot-matrix setting is off, ruled boxes are drawn: the header from
                    ' 20 to 170, two bands of 60 below it, the shaded column-title band at 290 to
                    ' 310, and three 20-unit bands ending at AltoHoja - 10 for the continuation
                    ' notice, totals and balance.
                    If Not My.MySettings.Default.MatrizPuntosTickets Then
                        e.Graphics.DrawRectangle(Pens.Black, 20, 20, AnchoHoja - 40, 150)
                        'CUADRO CABECERA DE CUENTAS
                        e.Graphics.DrawRectangle(Pens.Black, 20, 170, AnchoHoja - 40, 60)
                        'CUADRO CABECERA DE DEUDAS
                        e.Graphics.DrawRectangle(Pens.Black, 20, 230, AnchoHoja - 40, 60)
                        'TITULOS DE LOS PRODUCTOS
                        e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, AnchoHoja - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, 290, AnchoHoja - 40, 20)
                        'punteado
                        e.Graphics.FillRectangle(Brushes.LightBlue, 20, AltoHoja - 70, AnchoHoja - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, AltoHoja - 70, AnchoHoja - 40, 20)
                        'cuadro del total
                        e.Graphics.DrawRectangle(Pens.Black, 20, AltoHoja - 50, AnchoHoja - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, AltoHoja - 30, AnchoHoja - 40, 20)
                    End If

                    Dim Prove As String = ""
                    Dim Direccion As String = ""
                    Dim Pai As String = ""
                    Dim Cuit2 As String = ""
                    Dim CondIVAP As String = ""
                    Dim IBrutosProve As String = ""
                    Dim DopoPostal As String = ""
                    Dim WebP As String = ""
                    Dim TipoEmpresaP As String = ""

                    ' The supplier number is taken from the same text box that supplies the
                    ' receipt code. A value of 0, which includes non-numeric text, skips the
                    ' supplier block entirely.
                    InicioCarga.Proveedor = Val(txtFields0.Text)

                    If InicioCarga.Proveedor > 0 Then
                        ' Localidad, Provincia, Telefono and EMail are the locals already used for
                        ' the business header. That header has been drawn by this point, so
                        ' passing them again only affects the supplier lines.
                        BuscarProveedor(InicioCarga.Proveedor, Prove, Direccion, Localidad, Provincia, Telefono, Pai, Cuit2, EMail, CondIVAP, IBrutosProve, DopoPostal, WebP, TipoEmpresaP, TipoFac)

                        MYT = 175
                        e.Graphics.DrawString("Proveedor: " & InicioCarga.Proveedor & "  Nombre: " & Prove, pbn, blk, 35, MYT)
                        MYT = CInt(MYT + Altofont1)
                        e.Graphics.DrawString(My.MySettings.Default.IT & ": " & Cuit2 & "  Cond. " & My.MySettings.Default.IVA & ": " & TipoEmpresaP, pbn, blk, 35, MYT)
                        MYT = CInt(MYT + Altofont1)
                        e.Graphics.DrawString("Domicilio: " & Direccion & "  Localidad: " & Localidad & " Provincia: " & Provincia, pbn, blk, 35, MYT)

                        ' These increments are discarded, because the note position below is set
                        ' absolutely.
                        MYT = CInt(MYT + Altofont1)
                        MYT = CInt(MYT + Altofont1)
                        MYT = CInt(MYT + Altofont1)

                    End If

                    e.HasMorePages = False

                    ' The note is always placed five bold-line heights below 175. With a bold line
                    ' about 14 units high that is y = 245, inside the second header box, whether
                    ' or not a supplier was printed.
                    MYT = 175 + (5 * Altofont1)

                    e.Graphics.DrawString(Nota.Text, pb, blk, 40, MYT)

                    e.Graphics.DrawString("Dranorex.com.ar", pie, blk, AnchoHoja - 150, AltoHoja - 10)

                    ' Document type 1 gets the extra tax columns: rate, tax amount and total with
                    ' tax. Every other type shows only code, description, payment type, unit price
                    ' and subtotal, at different x positions.
                    If InicioCarga.TipoDocImpreso = 1 Then

                        MYT = 295

                        e.Graphics.DrawString("Codigo", pb, blk, 20, MYT)

                        e.Graphics.DrawString("Descripcion", pb, blk, (-50) + Marg / 2, MYT)

                        e.Graphics.DrawString("Tipo Pago", pb, blk, CInt(30 + Marg), MYT)

                        e.Graphics.DrawString("Precio/U", pb, blk, CInt(180 + Marg), MYT)

                        e.Graphics.DrawString("SubTotal", pb, blk, CInt(260 + Marg), MYT)

                        e.Graphics.DrawString(My.MySettings.Default.IVA & "%", pb, blk, CInt(360 + Marg), MYT)

                        e.Graphics.DrawString("Subtotal " & My.MySettings.Default.IVA, pb, blk, CInt(410 + Marg), MYT)

                        e.Graphics.DrawString("Total con " & My.MySettings.Default.IVA, pb, blk, CInt(490 + Marg), MYT)

                        MYT = CInt(MYT + Altofont)

                    Else

                        MYT = 295

                        e.Graphics.DrawString("Codigo", pb, blk, 30, MYT)

                        e.Graphics.DrawString("Descripcion", pb, blk, 160, MYT)

                        e.Graphics.DrawString("Tipo Pago", pb, blk, CInt(Marg + 240), MYT)

                        e.Graphics.DrawString("Precio/U", pb, blk, CInt(Marg + 390), MYT)

                        e.Graphics.DrawString("SubTotal", pb, blk, CInt(Marg + 470), MYT)

                        MYT = CInt(MYT + Altofont)

                    End If

                End If

                'IMPRIMIENDO EL CUERPO DE LA FACTURA
                '-------------------------------------------------------------------------

                Dim TotalLineaSI As Decimal = 0.0
                Dim Cantidad As Decimal = 0.0
                Dim preciou As Decimal = 0.0
                Dim stocks2 As Decimal = 0.0
                Dim Codigo1 As String = txtFields0.Text

                Dim Grav As String = "Pago de Cuenta Corriente: "
                Dim PrecioVenta As Decimal = 0.0
                Dim IVA As Decimal = 0.0
                Dim DeboCred As Char = ""
                ' The body starts at a fixed 315, just below the column-title band that ends at
                ' 310.
                MYT = 315


                ' linea is a class field, so a pass that starts with linea already at cantLineas
                ' skips the body and goes straight to the totals and copy logic.
                For I As Long = linea To cantLineas - 1
                    ' The sign is always "+", so in both layouts every line adds to TotalNeto and
                    ' TotalIVA.
                    DeboCred = CChar(Mid("+", 1, 1))
                    Codigo1 = txtFields0.Text
                    Grav = "Pago de Cuenta Corriente:"
                    Cantidad = 1
                    ' The amount paid, read as the payment row stored it. Text that does not
                    ' convert throws and ends the job through the Catch.
                    PrecioVenta = CDec(TextBox4.Text)
                    ' The tax rate is fixed at 21 percent for every payment line.
                    IVA = 21
                    e.HasMorePages = False

                    If InicioCarga.TipoDocImpreso = 1 Then

                        If Not My.MySettings.Default.MatrizPuntosTickets Then
                            e.Graphics.DrawRectangle(Pens.Black, 20, MYT, AnchoHoja - 40, Convert.ToSingle(Math.Round(CDec(Altofont), 0)))
                        End If

                        e.Graphics.DrawString(Codigo1, drg, blk, 20, MYT)

                        e.Graphics.DrawString(Grav, drg, blk, (-50) + Marg / 2, MYT)

                        e.Graphics.DrawString(TipoPago.Text, drg, blk, CInt(30 + Marg), MYT)


                        ' For type 1 the amount paid is treated as tax-inclusive and split into
                        ' net and tax. A payment of 121 gives a unit price of 121 / 1.21 = 100, a
                        ' line total of 100 and a tax part of 121 - 100 = 21. The last column then
                        ' prints 121.
                        preciou = PrecioVenta / (1 + (IVA / 100))

                        e.Graphics.DrawString(Format(preciou, "C" & CStr(InicioCarga.D)), drg, blk, CInt(180 + Marg), MYT)


                        TotalLineaSI = Cantidad * preciou
                        ' "+" and "C" add the line to the running net total, while "-" and "B"
                        ' subtract it. The same rule is applied to the tax total below.
                        Select Case DeboCred
                            Case "+" 'Credito
                                TotalNeto = TotalNeto + TotalLineaSI
                            Case "-" 'Debito
                                TotalNeto = TotalNeto - TotalLineaSI
                            Case "B" 'Debito
                                TotalNeto = TotalNeto - TotalLineaSI
                            Case "C" 'Credito
                                TotalNeto = TotalNeto + TotalLineaSI
                        End Select
                        e.Graphics.DrawString(Format(TotalLineaSI, "C" & CStr(InicioCarga.D)), drg, blk, CInt(260 + Marg), MYT)
                        e.Graphics.DrawString(Format(IVA, "00.00").ToString, drg, blk, CInt(350 + Marg), MYT)

                        stocks2 = (PrecioVenta - (PrecioVenta / (1 + (IVA / 100)))) * Cantidad

                        e.Graphics.DrawString(Format(stocks2, "C" & CStr(InicioCarga.D)), drg, blk, CInt(410 + Marg), MYT)
                        e.Graphics.DrawString(Format(PrecioVenta * Cantidad, "C" & CStr(InicioCarga.D)), drg, blk, CInt(490 + Marg), MYT)

                        Select Case DeboCred
                            Case "+" 'Credito
                                TotalIVA = TotalIVA + stocks2
                            Case "-" 'Debito
                                TotalIVA = TotalIVA - stocks2
                            Case "B" 'Debito
                                TotalIVA = TotalIVA - stocks2
                            Case "C" 'Credito
                                TotalIVA = TotalIVA + stocks2
                        End Select

                    Else
                        ' In this layout the unit price and subtotal are printed tax-inclusive. A
                        ' payment of 121 prints 121 in both columns, while the 21 tax part is
                        ' still accumulated in TotalIVA but never printed.
                        If Not My.MySettings.Default.MatrizPuntosTickets Then
                            e.Graphics.DrawRectangle(Pens.Black, 20, MYT, AnchoHoja - 40, Convert.ToSingle(Math.Round(CDec(Altofont), 0)))
                        End If

                        e.Graphics.DrawString(Codigo1, drg, blk, 25, MYT)

                        e.Graphics.DrawString(Grav, drg, blk, 160, MYT)

                        e.Graphics.DrawString(TipoPago.Text, drg, blk, CInt(Marg + 240), MYT)

                        If InicioCarga.TipoDocImpreso = 1 Then
                            preciou = PrecioVenta / (1 + (IVA / 100))
                        Else
                            preciou = PrecioVenta
                        End If

                        e.Graphics.DrawString(Format(preciou, "C" & CStr(InicioCarga.D)), drg, blk, CInt(Marg + 390), MYT)

                        If InicioCarga.TipoDocImpreso = 9 Then
                            Cantidad = -Cantidad
                        End If

                        TotalLineaSI = Cantidad * preciou
                        Select Case DeboCred
                            Case "+" 'Credito
                                TotalNeto = TotalNeto + TotalLineaSI
                            Case "-" 'Debito
                                TotalNeto = TotalNeto - TotalLineaSI
                            Case "B" 'Debito
                                TotalNeto = TotalNeto - TotalLineaSI
                            Case "C" 'Credito
                                TotalNeto = TotalNeto + TotalLineaSI
                        End Select
                        e.Graphics.DrawString(Format(TotalLineaSI, "C" & CStr(InicioCarga.D)), drg, blk, CInt(Marg + 470), MYT)

                        stocks2 = (PrecioVenta - (PrecioVenta / (1 + (IVA / 100)))) * Cantidad
                        Select Case DeboCred
                            Case "+" 'Credito
                                TotalIVA = TotalIVA + stocks2
                            Case "-" 'Debito
                                TotalIVA = TotalIVA - stocks2
                            Case "B" 'Debito
                                TotalIVA = TotalIVA - stocks2
                            Case "C" 'Credito
                                TotalIVA = TotalIVA + stocks2
                        End Select

                    End If

                    ' linApriete counts rows drawn on this page, and linea counts rows consumed
                    ' from the receipt across pages.
                    linApriete = linApriete + 1
                    MYT = CInt(MYT + Altofont)

                    linea = linea + 1
                    ' A page is closed early when the next row would enter the bottom 75 units or
                    ' the per-page row limit is reached. Proceso then requests another page, and a
                    ' "continues on page n+1" notice is drawn in the bottom band.
                    If MYT >= (AltoHoja - 75) Or linApriete >= seguido Then
                        Proceso = True
                        linApriete = 0
                        e.Graphics.DrawString("Sigue en Pagina " & CStr(nroPagina + 1) & "...", gran, blk, AnchoHoja - 160, AltoHoja - 47)
                        Exit For
                    End If
                Next

                'Imprimiendo los totales de las compras
                '----------------------------------------------------------
                MYT = AltoHoja - 65
                ' Totals, the balance and the red total are printed only once the last body row
                ' has been drawn.
                If linea >= cantLineas Then

                    MYT = CInt(MYT + (Altofont1 + 5))
                    'subtotal, con iva y total

                    If InicioCarga.TipoDocImpreso = 1 Then
                        e.Graphics.DrawString("Total " & My.MySettings.Default.IVA & " :" & Format(TotalIVA, "C" & CStr(InicioCarga.D)), gran, blk, 35, MYT)
                        MYT = CInt(MYT + (Altofont1 + 5))
                        ' The grand total adds back the tax. The 121 payment above prints a tax
                        ' total of 21 and a total of 100 + 21 = 121.
                        e.Graphics.DrawString("Total :" & Format(TotalNeto + TotalIVA, "C" & CStr(InicioCarga.D)), gran, blk, 35, MYT)
                        MYT = CInt(MYT + (Altofont1 + 5))
                    End If
                    MYT = AltoHoja - 10

                    InicioCarga.Proveedor = Val(txtFields0.Text)
                    ' SaldoFinal keeps the supplier balance in a class field, and the balance line
                    ' below queries SaldoProveedor again for the number it prints.
                    SaldoFinal = SaldoProveedor(InicioCarga.Proveedor)

                    If InicioCarga.Proveedor > 0 Then

                        e.Graphics.DrawString("Su Saldo en Cuenta Corriente N° " & InicioCarga.Proveedor & " es: " & Format(SaldoProveedor(InicioCarga.Proveedor), "C" & CStr(InicioCarga.D)), gran, blk, 35, MYT)

                    End If

                    ' The red figure at the bottom right is the amount from TextBox4 as typed,
                    ' with no tax split.
                    e.Graphics.DrawString("Total : " & Format(PrecioVenta, "C" & CStr(InicioCarga.D)), gran, Brushes.Red, AnchoHoja - 155, AltoHoja - 65)

                    NumTicket = InicioCarga.NroCompra

                End If

                ' A finished receipt while copias is below 1 bumps copias, resets the row, page
                ' and total counters, and asks for another page, so the whole receipt prints a
                ' second time. The next finished pass falls through to the last branch.
                If linea >= cantLineas And copias < 1 Then

                    copias = copias + 1
                    linea = 0
                    nroPagina = 1
                    TotalNeto = 0
                    TotalIVA = 0
                    e.HasMorePages = True
                ElseIf Proceso Then

                    e.HasMorePages = True
                    nroPagina = nroPagina + 1
                Else

                    ' The job ends here, and the counters are reset so that the next print job
                    ' starts from the first row, page 1, with zero totals.
                    e.HasMorePages = False
                    linea = 0
                    copias = 1
                    nroPagina = 1
                    TotalNeto = 0
                    TotalIVA = 0
                End If
            Catch ex As Exception
                ' Any failure while drawing, such as a non-numeric amount or a database error,
                ' stops the job after this page and shows the message to the user.
                e.HasMorePages = False
                MsgBox(ex.Message)
            End Try
            ' The fonts and the black brush are disposed on every call, whether or not the Try
            ' block failed, because each call creates them anew.
            gran.Dispose()
            blk.Dispose()
            pie.Dispose()
            drg.Dispose()
            pb.Dispose()
            pbn.Dispose()
        End With
    End Sub
#End Region

End Class
