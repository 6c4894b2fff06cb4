' Draws one page of a credit note reprint in landscape, half-sheet or full-page layout, and is
' meant to run once per page from a print job's page event. Each call draws the logo, the store
' and document header, an optional customer block and the column headings. It then resumes the
' item rows at the class-level index linea until the page fills or the rows run out. Each row is
' added to or subtracted from the class-level TotalNeto and TotalIVA according to its sign
' character. On the last page it prints those totals negated, together with the payments in
' PagoRows. linea, nroPagina, copias and both totals carry over between calls; a finished pass
' with copias below 1 starts a second copy, and any other finish or exception resets them for the
' next job.
Partial Public Class VisorPagosVentas
    Inherits System.Windows.Forms.Form

    Public Sub ImprimeABCXReimpresionNotaDeCredito(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim RazonCliente As String = ""
        Dim MargenSuperior As Integer = e.MarginBounds.Top
        Dim ContadorRegistros As Integer = 0, CambiaPagina As Boolean = False
        Dim CantDeLineas As Integer = 0, NumeroPaginas As Integer = 1, LineasPorPaginaTotal As Integer = 15, LineasPorPagina As Integer = 0
        Dim MargenDerecho As Integer, MargenInferior As Integer
        Dim BrushPapel As SolidBrush
        Dim Formato As StringFormat
        Dim FuenteCuerpoGrande As Font, Fuente7 As Font, FuenteCuerpo As Font
        Dim FuenteCuerpoMed As Font, FuenteCuerpoNormal As Font
        Dim AjusteLinea As Single, GrillaLineas As Single
        Dim TamFuente As Integer
        Dim CentradoH As Integer
        Dim Medidor As Integer
        Dim DescSubtotal As Integer
        Dim Carac As Char
        Dim CodigoArt, DescArt As String
        Dim UniArt As Decimal
        Dim IvaTotal, FilaPrecio, SubIvaFila, SubTotalFila, ImpresionStock, TotalIVAFila As Decimal
        Dim Localidad, Provincia, CodigoPostal, Telefono, Email, CodigoLocalidad As String
        Dim RazonComercio, DomicilioComercio, Condicion_Fiscal, TipoCondicionFiscal, CuitComercio, IibbComercio, Fantasia_Comercio, ImpInter As String
        Dim DomicilioCliente, TelefonoCliente, CondicionInterCliente, Telefono2Cliente, TipoDocCliente, CUITCliente, CondFiscalCliente As String
        Dim ContactoCliente, ImpInterCliente, DocCliente, DobleReferencia, Facturainter As String
        Dim Hubosaldo, CondIsenta As Boolean
        Dim CadenaaImprimirCom As String
        Dim dDoc As Byte
        Dim Logo As System.Drawing.Image = Nothing
        Dim TipoFactura As Char
        Dim CantidadArticulos As Single

        ' The body font size from settings is rounded to whole points, because it feeds both the
        ' half-sheet row threshold and the font built below.
        TamFuente = CInt(My.Settings.TamañoFuente.SizeInPoints)
        ' Reprints and budgets take their rows from the history table; a live sale takes them from
        ' the sales grid. The row loop later reads from the same source, so the count must match
        ' it.
        If Presupuesto Or ReImprime Then
            CantDeLineas = HistoricodbDatatable.Rows.Count
        Else
            CantDeLineas = CajaVentas.DataGrid1.RowCount
        End If
        ' LineasPorPagina caps the item rows on each page, and LineasPorPaginaTotal is taken off
        ' the page height to give the bottom margin. With TamFuente 8 on a half sheet, 12 rows or
        ' fewer use two half-height pages of 9 rows; 13 rows fall back to the full 30-row layout.
        If My.Settings.Apaisada Then
            LineasPorPagina = 18
            LineasPorPaginaTotal = 50
        ElseIf My.Settings.MediaHoja Then
            If CantDeLineas <= 20 - TamFuente Then
                NumeroPaginas = 2
                LineasPorPagina = 9
                LineasPorPaginaTotal = 15
            Else
                LineasPorPagina = 30
                LineasPorPaginaTotal = 50
            End If
        Else
            LineasPorPagina = 30
            LineasPorPaginaTotal = 50
        End If
        ' The right edge is the physical page width less 15. Every box width and right-aligned
        ' column below is measured from it.
        MargenDerecho = e.PageSettings.Bounds.Width - 15
        ' For example, a 1100-unit page gives 1100 / 1 - 50 = 1050 in full-page layout, and 1100 /
        ' 2 - 15 = 535 for the small half-sheet case. CInt rounds the division result.
        MargenInferior = CInt(e.PageSettings.Bounds.Height / NumeroPaginas - LineasPorPaginaTotal)
        FuenteCuerpoGrande = New Font("arial", 10, FontStyle.Bold)
        BrushPapel = New SolidBrush(Color.Black)
        Fuente7 = New Font("arial", 7, FontStyle.Regular)
        FuenteCuerpo = New Font("arial", TamFuente, FontStyle.Regular)
        FuenteCuerpoMed = New Font("arial", 9, FontStyle.Bold)
        FuenteCuerpoNormal = New Font("arial", 10, FontStyle.Regular)
        Formato = New StringFormat()
        ' AjusteLinea is the height of one item row in the body font. GrillaLineas is the height
        ' of one header line in the bold 9-point font.
        AjusteLinea = FuenteCuerpo.GetHeight(e.Graphics)
        GrillaLineas = FuenteCuerpoMed.GetHeight(e.Graphics)
        MC = My.Settings.MC
        ' Medidor shifts every numeric column to the right as the body font grows. With TamFuente
        ' 9, CInt(4.5) rounds to 4, and an MC of 40 gives Medidor 160. CentradoH starts as the
        ' horizontal middle of the page.
        DescSubtotal = CInt(FuenteCuerpo.SizeInPoints / 2) : Medidor = MC * DescSubtotal : CentradoH = CInt(MargenDerecho / 2)
        Try
            ' ContadorRegistros is a local set to 0 just above, so the whole header block is drawn
            ' on every page, not only the first.
            If ContadorRegistros = 0 Then
                Logo = Nothing
                ' An image logo is loaded only when the setting selects it and the file exists
                ' next to the program. It is centred as a 300 by 100 box starting 50 units from
                ' the top.
                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    Logo = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(Logo) Then
                        e.Graphics.DrawImage(Logo, CentradoH - 150, 50, 300, 100)
                        'Logo con Marca de Agua....
                        If My.Settings.MarcadeAgua Then
                            ' The matrix halves the logo's alpha and adds 0.5 to each colour
                            ' channel, so the second drawing shows as a faint, light watermark
                            ' behind the item area.
                            Dim imageAttr As New System.Drawing.Imaging.ImageAttributes()
                            Dim colorMatrixElements As Single()() =
                                    {New Single() {1, 0, 0, 0, 0},
                                     New Single() {0, 1, 0, 0, 0},
                                     New Single() {0, 0, 1, 0, 0},
                                     New Single() {0, 0, 0, 0.5F, 0},
                                     New Single() {0.5F, 0.5F, 0.5F, 0, 0}}
                            Dim colorMatrix As New System.Drawing.Imaging.ColorMatrix(colorMatrixElements)
                            imageAttr.SetColorMatrix(colorMatrix, System.Drawing.Imaging.ColorMatrixFlag.[Default], System.Drawing.Imaging.ColorAdjustType.[Default])
                            Dim rc As Integer = Logo.Width
                            Dim hc As Integer = Logo.Height
                            ' For a 1100-high page, AltoMarca is 183, so the watermark starts at y
                            ' 333 and its height shrinks as the bottom margin rises.
                            Dim AltoMarca As Integer = CInt(e.PageBounds.Height / 6)

                            e.Graphics.DrawImage(Logo, New Rectangle(40, AltoMarca + 150, MargenDerecho - 75, MargenInferior - AltoMarca - 250), 0, 0, rc, hc, GraphicsUnit.Pixel, imageAttr)
                        End If
                    End If
                ElseIf My.Settings.SeleccionLogo = False Then
                    ' The text logo is centred by estimating its width as half its length times
                    ' the point size. For example, an 8-character logo in a 12-point font starts
                    ' 48 units left of the middle. Without a text logo or font, the program name
                    ' is drawn instead.
                    If My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo) Then
                        Dim BrushLogoBack As System.Drawing.Brush
                        BrushLogoBack = New SolidBrush(My.Settings.ColorLogoFore)
                        e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, BrushLogoBack, CSng(CentradoH - My.Settings.Logo.Length / 2 * My.Settings.FuenteLogo.SizeInPoints), CSng(80))
                    Else
                        e.Graphics.DrawString(NOMBREPrograma, FuenteCuerpoGrande, BrushPapel, CSng(CentradoH - NOMBREPrograma.Length / 2 * FuenteCuerpoGrande.SizeInPoints), CSng(100))
                        MargenSuperior = CInt(MargenSuperior + AjusteLinea)
                    End If
                End If
                ' Every store field is cleared before the lookup, so any field the lookup leaves
                ' unset prints blank rather than a value from an earlier call.
                RazonComercio = ""
                DomicilioComercio = ""
                Localidad = ""
                Provincia = ""
                CodigoPostal = ""
                Telefono = ""
                Condicion_Fiscal = ""
                CuitComercio = ""
                IibbComercio = ""
                Email = ""
                Fantasia_Comercio = ""
                ImpInter = ""
                TipoCondicionFiscal = ""
                CodigoLocalidad = ""
                BuscarConfiguracionComercio(RazonComercio, DomicilioComercio, Localidad, Provincia, CodigoPostal, Telefono, Condicion_Fiscal, CuitComercio, IibbComercio, Email, Fantasia_Comercio, ImpInter, TipoCondicionFiscal, CodigoLocalidad)
                ' The store header always starts at a fixed y of 40, whatever the logo branch did
                ' to MargenSuperior.
                MargenSuperior = 40

                ' The small box at the page centre frames the document letter drawn below it. The
                ' box is omitted, like all other frames, when MatrizPuntosTickets is on.
                If My.Settings.MatrizPuntosTickets = False Then e.Graphics.DrawRectangle(Pens.Black, CentradoH - 15, 20, 25, 25)
                'Armado de Cabezal...
                TipoFactura = Nothing : dDoc = CByte(TipoDocImpreso)
                ' The document table is reloaded and filtered on the printed document code. CByte
                ' throws for codes outside 0 to 255, which lands in the outer Catch and ends the
                ' job.
                DocumentosCajadbDataTable.Clear() : DocumentosCajadbAdapter.Fill(DocumentosCajadbDataTable) : DocRows = DocumentosCajadbDataTable.Select("Codigo =" & CStr(dDoc))
                ' A row whose TipoFactura cannot be read leaves the letter empty without stopping
                ' the print. When no document row matches, the title falls back to "Ticket" below.
                If DocRows.Length > 0 Then
                    Try
                        TipoFactura = DocRows(0).Item("TipoFactura")
                    Catch
                    End Try
                Else
                    TipoFactura = Nothing
                End If
                e.Graphics.DrawString(CStr(TipoFactura), FuenteCuerpoGrande, Brushes.Black, CentradoH - 10, MargenSuperior - 15)

                If DocRows.Length > 0 Then
                    CadenaaImprimirCom = CStr(DocRows(0).Item("TipoDocumento"))
                Else
                    CadenaaImprimirCom = "Ticket"
                End If
                ' From here CentradoH is reused as the x position of the right-hand header column,
                ' 260 units in from the right edge.
                CentradoH = MargenDerecho - 260
                e.Graphics.DrawString(CadenaaImprimirCom & " N°:" & My.Settings.NCF & "-" & Venta.Text, FuenteCuerpoGrande, BrushPapel, CentradoH, MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                ' PagoRows must hold at least one row. An empty array throws here, and the Catch
                ' then ends the job with a message.
                e.Graphics.DrawString("Caja Nº " & PagoRows(0).Item("NroCaja") & " Nro. Empleado: " & PagoRows(0).Item("CodVendedor"), FuenteCuerpoNormal, BrushPapel, CentradoH, MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                e.Graphics.DrawString("Fecha: " & Format(FechaDocumento, "dd/MM/yyyy") & "  Hora: " & Format(FechaDocumento, "HH:mm:ss"), FuenteCuerpoNormal, BrushPapel, CentradoH, MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                e.Graphics.DrawString("Nro CUIT:" & CuitComercio, FuenteCuerpoMed, Brushes.Black, CentradoH, MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                e.Graphics.DrawString("Ing. Brutos:" & IibbComercio, FuenteCuerpoMed, Brushes.Black, CentradoH, MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                e.Graphics.DrawString("Cond. IVA:" & Condicion_Fiscal & " " & TipoCondicionFiscal, FuenteCuerpoMed, Brushes.Black, CentradoH, MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                ' The page and copy numbers are read from the class-level counters that the end of
                ' this method advances.
                e.Graphics.DrawString("Página Nro:" & CStr(nroPagina) & " Copia Nro: " & CStr(copias), FuenteCuerpoMed, Brushes.Black, CentradoH, MargenSuperior)
                ' The left column restarts at y 40 with a COPIA stamp and the current time, then
                ' the store name, address and contacts from y 60.
                MargenSuperior = 40
                e.Graphics.DrawString("COPIA " & CStr(Now), FuenteCuerpoGrande, BrushPapel, CSng(35), MargenSuperior)
                MargenSuperior = 60
                e.Graphics.DrawString(RazonComercio, FuenteCuerpoMed, Brushes.Black, CSng(35), MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                e.Graphics.DrawString(DomicilioComercio, FuenteCuerpoMed, Brushes.Black, CSng(35), MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                e.Graphics.DrawString("(" & CodigoPostal & ") " & Localidad & " " & Provincia, FuenteCuerpoMed, Brushes.Black, CSng(35), MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                e.Graphics.DrawString("Tél: " & Telefono, FuenteCuerpoMed, Brushes.Black, CSng(35), MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                e.Graphics.DrawString("Email: " & Email, FuenteCuerpoMed, Brushes.Black, CSng(35), MargenSuperior)

                'Cabezal de Clientes...
                If My.Settings.MatrizPuntosTickets = False Then
                    ' The frames split the page into fixed bands: header from 20 to 170, two
                    ' customer bands of 60 each down to 290, and a shaded 290 to 310 heading
                    ' strip. Three 20-high footer strips sit above the bottom margin.
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, MargenDerecho - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, MargenDerecho - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, MargenDerecho - 40, 60)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, MargenDerecho - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, MargenDerecho - 40, 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, MargenInferior - 70, MargenDerecho - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, MargenInferior - 70, MargenDerecho - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, MargenInferior - 50, MargenDerecho - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, MargenInferior - 30, MargenDerecho - 40, 20)
                End If
                ' The customer fields are cleared before the lookup for the same reason as the
                ' store fields. The store's locality, phone and email variables are passed again;
                ' the store lines using them were already drawn above.
                DomicilioCliente = ""
                TelefonoCliente = ""
                CondicionInterCliente = ""
                Telefono2Cliente = ""
                TipoDocCliente = ""
                CUITCliente = ""
                CondFiscalCliente = ""
                ContactoCliente = ""
                ImpInterCliente = ""
                DocCliente = ""
                Hubosaldo = False
                CondIsenta = False
                DobleReferencia = ""
                Facturainter = ""

                ' The customer block is drawn only for a customer code above 0, starting inside
                ' the band at y 175.
                If InicioCarga.Cliente > 0 Then
                    BuscarCliente(InicioCarga.Cliente, RazonCliente, DomicilioCliente, Localidad, Provincia, CodigoPostal, Telefono,
TelefonoCliente, CondicionInterCliente, Telefono2Cliente, Email, TipoDocCliente, CUITCliente, CondFiscalCliente, ContactoCliente, ImpInterCliente, DocCliente, Hubosaldo, CondIsenta, DobleReferencia, Facturainter, CodigoLocalidad)
                    MargenSuperior = 175
                    e.Graphics.DrawString("Cliente: " & CStr(InicioCarga.Cliente) & " " & RazonCliente & " Documento: " & DocCliente, FuenteCuerpoNormal, BrushPapel, CSng(35), MargenSuperior)
                    MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                    e.Graphics.DrawString(My.Settings.IT & ": " & CondicionInterCliente & "  Cond. " & My.Settings.IVA & ": " & Facturainter, FuenteCuerpoNormal, BrushPapel, CSng(35), MargenSuperior)
                    MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                    e.Graphics.DrawString("Domicilio: " & DomicilioCliente & "  Localidad: " & Localidad & " Provincia: " & Provincia, FuenteCuerpoNormal, BrushPapel, CSng(35), MargenSuperior)
                    MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                    MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                    MargenSuperior = CInt(MargenSuperior + GrillaLineas)
                End If

                ' The note line sits at a fixed five header lines below 175, whether or not a
                ' customer was printed. With GrillaLineas around 14.5, that is about y 247.
                MargenSuperior = CInt(175 + (5 * GrillaLineas))
                e.Graphics.DrawString("Nota:" & PagoRows(0).Item("Observaciones"), FuenteCuerpoMed, BrushPapel, CSng(40), MargenSuperior)

                e.Graphics.DrawString("softwarecomercial.example", Fuente7, BrushPapel, MargenDerecho - 150, MargenInferior - 10)
                ' Document type 1 gets a tax-split layout: unit net, net subtotal, rate, tax
                ' subtotal and gross total. Every other type gets five columns, with price and
                ' subtotal shown as stored.
                If TipoDocImpreso = 1 Then
                    'Cabezal de Leyendas...
                    MargenSuperior = 295
                    e.Graphics.DrawString("Codigo", FuenteCuerpoMed, BrushPapel, CSng(30), MargenSuperior)
                    e.Graphics.DrawString("Descripcion", FuenteCuerpoMed, BrushPapel, CSng(160), MargenSuperior)
                    e.Graphics.DrawString("Cantidad", FuenteCuerpoMed, BrushPapel, 165 + Medidor, MargenSuperior)
                    e.Graphics.DrawString("Precio/U", FuenteCuerpoMed, BrushPapel, 190 + Medidor, MargenSuperior)
                    e.Graphics.DrawString("SubTotal", FuenteCuerpoMed, BrushPapel, 240 + Medidor, MargenSuperior)
                    e.Graphics.DrawString(My.Settings.IVA & "%", FuenteCuerpoMed, BrushPapel, 320 + Medidor, MargenSuperior)
                    e.Graphics.DrawString("Subtotal " & My.Settings.IVA, FuenteCuerpoMed, BrushPapel, 380 + Medidor, MargenSuperior)
                    e.Graphics.DrawString("Total con " & My.Settings.IVA, FuenteCuerpoMed, BrushPapel, 460 + Medidor, MargenSuperior)
                    MargenSuperior = CInt(MargenSuperior + AjusteLinea)
                Else
                    MargenSuperior = 295
                    e.Graphics.DrawString("Codigo", FuenteCuerpoMed, BrushPapel, CSng(30), MargenSuperior)
                    e.Graphics.DrawString("Descripcion", FuenteCuerpoMed, BrushPapel, CSng(160), MargenSuperior)
                    e.Graphics.DrawString("Cantidad", FuenteCuerpoMed, BrushPapel, Medidor + 320, MargenSuperior)
                    e.Graphics.DrawString("Precio/U", FuenteCuerpoMed, BrushPapel, Medidor + 390, MargenSuperior)
                    e.Graphics.DrawString("SubTotal", FuenteCuerpoMed, BrushPapel, Medidor + 470, MargenSuperior)

                    MargenSuperior = CInt(MargenSuperior + AjusteLinea)
                End If
            End If

            ' On a live sale, row i of the grid is paired with row i of this table for the unit
            ' price and tax rate. The two must therefore stay in the same order and count.
            CajadbAdapter.Fill(CajadbDatatable)

            SubTotalFila = 0 : UniArt = 0 : SubIvaFila = 0 : TotalIVAFila = 0
            CodigoArt = ""
            DescArt = "" : FilaPrecio = 0 : ImpresionStock = 0 : IvaTotal = 0 : Carac = Nothing
            ' Item rows start at y 315, just under the 290 to 310 heading strip.
            MargenSuperior = 315
            ' linea lives outside this method, so each page resumes at the first row not yet
            ' printed.
            For i As Long = linea To CantDeLineas - 1
                If Presupuesto Or ReImprime Then
                    ' The first character of the operation or price code decides whether the row
                    ' adds to or subtracts from the totals.
                    Carac = CType(Mid(HistoricodbDatatable.Rows(CInt(i)).Item("codoperacion").ToString, 1, 1), Char)
                    CodigoArt = HistoricodbDatatable.Rows(CInt(i)).Item("CodBarras").ToString
                    If TipoDocImpreso = 1 Then
                        ' Descriptions are lowercased and cut to MC - 15 characters for type 1 and
                        ' MC + 10 otherwise. With MC 40 that is 25 or 50 characters.
                        DescArt = Mid(HistoricodbDatatable.Rows(CInt(i)).Item("Descripcion").ToString.ToLower, 1, MC - 15)
                    Else
                        DescArt = Mid(HistoricodbDatatable.Rows(CInt(i)).Item("Descripcion").ToString.ToLower, 1, MC + 10)
                    End If

                    UniArt = CDec(HistoricodbDatatable.Rows(CInt(i)).Item("Unidades").ToString)
                    FilaPrecio = CDec(HistoricodbDatatable.Rows(CInt(i)).Item("PrecioUnitario"))
                    IvaTotal = CDec(HistoricodbDatatable.Rows(CInt(i)).Item("IVA"))
                Else
                    Carac = CType(Mid(CajaVentas.DataGrid1.Rows(CInt(i)).Cells("codprecio").Value.ToString, 1, 1), Char)
                    CodigoArt = CajaVentas.DataGrid1.Rows(CInt(i)).Cells("CodBarras").Value.ToString
                    If TipoDocImpreso = 1 Then
                        DescArt = Mid(CajaVentas.DataGrid1.Rows(CInt(i)).Cells("Descripcion").Value.ToString.ToLower, 1, MC - 15)
                    Else
                        DescArt = Mid(CajaVentas.DataGrid1.Rows(CInt(i)).Cells("Descripcion").Value.ToString.ToLower, 1, MC + 10)
                    End If
                    UniArt = CDec(CajaVentas.DataGrid1.Rows(CInt(i)).Cells("Cantidad").Value.ToString)
                    FilaPrecio = CDec(CajadbDatatable.Rows(CInt(i)).Item("PrecioUnitario"))
                    IvaTotal = CDec(CajadbDatatable.Rows(CInt(i)).Item("IVA"))
                End If
                ' HasMorePages is cleared on each row and only set again after the loop, once it
                ' is known whether a page break or a second copy follows.
                e.HasMorePages = False
                If My.Settings.MatrizPuntosTickets = False Then e.Graphics.DrawRectangle(Pens.Black, CSng(20), MargenSuperior, MargenDerecho - 40, CSng(Math.Round(CDec(AjusteLinea), 0)))
                If TipoDocImpreso = 1 Then
                    e.Graphics.DrawString(CodigoArt, FuenteCuerpo, BrushPapel, CSng(25), MargenSuperior)
                    e.Graphics.DrawString(DescArt, FuenteCuerpo, BrushPapel, CSng(40 + (Medidor / 2)), MargenSuperior)
                    e.Graphics.DrawString(CStr(UniArt), FuenteCuerpo, BrushPapel, 140 + Medidor, MargenSuperior)
                    ' Stored prices include tax, so the unit net is price / (1 + rate / 100). For
                    ' example, 121 at 21% gives 100, two units give a SubTotalFila of 200,
                    ' TotalIVAFila is (121 - 100) * 2 = 42, and the gross column shows 242.
                    SubIvaFila = CDec(FilaPrecio / (1 + CDec(IvaTotal / 100)))
                    e.Graphics.DrawString(Format(SubIvaFila, "C" & CStr(D)), FuenteCuerpo, BrushPapel, 180 + Medidor, MargenSuperior)
                    SubTotalFila = UniArt * SubIvaFila
                    ' "+" and "C" add the row, "-" and "B" subtract it, and any other character is
                    ' printed but left out of both totals.
                    Select Case Carac
                        Case "+"
                            TotalNeto = TotalNeto + (SubTotalFila)
                        Case "-"
                            TotalNeto = TotalNeto - (SubTotalFila)
                        Case "B"
                            TotalNeto = TotalNeto - (SubTotalFila)
                        Case "C"
                            TotalNeto = TotalNeto + (SubTotalFila)
                    End Select

                    e.Graphics.DrawString(Format(SubTotalFila, "C" & CStr(D)), FuenteCuerpo, BrushPapel, 260 + Medidor, MargenSuperior)
                    e.Graphics.DrawString(Format(IvaTotal, "00.00"), FuenteCuerpo, BrushPapel, 350 + Medidor, MargenSuperior)
                    TotalIVAFila = ((FilaPrecio - CDec(FilaPrecio / (1 + CDec(IvaTotal / 100)))) * UniArt)
                    e.Graphics.DrawString(Format(TotalIVAFila, "C" & CStr(D)), FuenteCuerpo, BrushPapel, 410 + Medidor, MargenSuperior)
                    e.Graphics.DrawString(Format(FilaPrecio * UniArt, "C" & CStr(D)), FuenteCuerpo, BrushPapel, 490 + Medidor, MargenSuperior)
                    ' The sign character is drawn just left of the gross total, so each row shows
                    ' how it counted.
                    e.Graphics.DrawString(CStr(Carac), FuenteCuerpo, BrushPapel, 480 + Medidor, MargenSuperior)
                    Select Case Carac
                        Case "+"
                            TotalIVA = TotalIVA + TotalIVAFila
                        Case "-"
                            TotalIVA = TotalIVA - TotalIVAFila
                        Case "B"
                            TotalIVA = TotalIVA - TotalIVAFila
                        Case "C"
                            TotalIVA = TotalIVA + TotalIVAFila
                    End Select
                Else
                    e.Graphics.DrawString(CodigoArt, FuenteCuerpo, BrushPapel, CSng(25), MargenSuperior)
                    e.Graphics.DrawString(Mid(DescArt.ToString.ToLower, 1, MC + 200), FuenteCuerpo, BrushPapel, CSng(160), MargenSuperior)
                    e.Graphics.DrawString(CStr(UniArt), FuenteCuerpo, BrushPapel, Medidor + 340, MargenSuperior)
                    If TipoDocImpreso = 1 Then
                        SubIvaFila = CDec(FilaPrecio / (1 + CDec(IvaTotal / 100)))
                    Else
                        ' Here the stored price is used as is, so SubTotalFila is gross. The net
                        ' is SubTotalFila minus TotalIVAFila: 121 at 21% for two units gives 242 -
                        ' 42 = 200, the same net as the type 1 layout.
                        SubIvaFila = CDec(FilaPrecio)
                    End If
                    e.Graphics.DrawString(Format(SubIvaFila, "0.00"), FuenteCuerpo, BrushPapel, Medidor + 390, MargenSuperior)
                    SubTotalFila = UniArt * SubIvaFila
                    TotalIVAFila = ((FilaPrecio - CDec(FilaPrecio / (1 + CDec(IvaTotal / 100)))) * UniArt)

                    Select Case Carac
                        Case "+"
                            TotalNeto = TotalNeto + (SubTotalFila - TotalIVAFila)
                        Case "-"
                            TotalNeto = TotalNeto - (SubTotalFila - TotalIVAFila)
                        Case "B"
                            TotalNeto = TotalNeto - (SubTotalFila - TotalIVAFila)
                        Case "C"
                            TotalNeto = TotalNeto + (SubTotalFila - TotalIVAFila)
                    End Select

                    e.Graphics.DrawString(Format(SubTotalFila, "0.00"), FuenteCuerpo, BrushPapel, Medidor + 470, MargenSuperior)
                    Select Case Carac
                        Case "+"
                            TotalIVA = TotalIVA + TotalIVAFila
                        Case "-"
                            TotalIVA = TotalIVA - TotalIVAFila
                        Case "B"
                            TotalIVA = TotalIVA - TotalIVAFila
                        Case "C"
                            TotalIVA = TotalIVA + TotalIVAFila
                    End Select
                End If
                ContadorRegistros += 1
                MargenSuperior = CInt(MargenSuperior + AjusteLinea)
                linea += 1
                ' A page breaks when the next row would reach 75 units above the bottom margin, or
                ' when the row cap is hit. For example, 1050 gives a limit of y 975, but the
                ' 30-row cap stops a full page first. No break is taken when the last row was just
                ' printed, so the totals share that page.
                If (MargenSuperior >= MargenInferior - 75 Or ContadorRegistros >= LineasPorPagina) And linea < CantDeLineas Then
                    ContadorRegistros = 0
                    CambiaPagina = True
                    e.Graphics.DrawString("Sigue en Pagina : " & nroPagina + 1 & "...", FuenteCuerpoMed, BrushPapel, CSng(MargenDerecho - 160), CSng(MargenInferior - 47))
                    Exit For
                End If
            Next
            ' The totals block is drawn only on the page that printed the final row, starting 65
            ' units above the bottom margin.
            MargenSuperior = MargenInferior - 65
            If linea >= CantDeLineas Then

                ' The totals are printed negated, so a note made of "+" rows netting 200 plus 42
                ' tax shows -200, -42 and -242.
                e.Graphics.DrawString("Total Neto : " & Format(-TotalNeto, "C" & CStr(D)), FuenteCuerpoMed, BrushPapel, CSng(35), MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + (GrillaLineas + 5))
                e.Graphics.DrawString("Total " & My.Settings.IVA & " : " & Format(-TotalIVA, "C" & CStr(D)), FuenteCuerpoMed, BrushPapel, CSng(35), MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + (GrillaLineas + 5))
                e.Graphics.DrawString("Total : " & Format(-(TotalNeto + TotalIVA), "C" & CStr(D)), FuenteCuerpoMed, BrushPapel, CSng(35), MargenSuperior)
                MargenSuperior = CInt(MargenSuperior + (GrillaLineas + 5))
                ' Each pass overwrites the previous one, so Recargo, Bonificacion and DevEnv end
                ' up holding only the last payment row's values. Negative or zero values are
                ' stored as 0.
                For i As Integer = 0 To PagoRows.Length - 1
                    Recargo = IIf(PagoRows(i).Item("Recargo") > 0, PagoRows(i).Item("Recargo"), 0)
                    Bonificacion = IIf(PagoRows(i).Item("Bonificacion") > 0, PagoRows(i).Item("Bonificacion"), 0)
                    DevEnv = IIf(PagoRows(i).Item("DevEnvases") > 0, PagoRows(i).Item("DevEnvases"), 0)
                Next
                MargenSuperior = MargenInferior - 65
                ' The payment arrays are filled at the same indexes as PagoRows. Slots past
                ' PagoRows.Length keep whatever they held before this call.
                For j As Integer = 0 To PagoRows.Length - 1
                    Tpago(j) = PagoRows(j).Item("CodTipoPago")
                    Pagos(j) = PagoRows(j).Item("Pago")
                    TpagoCadena(j) = PagoRows(j).Item("TiposDePago").ToString
                Next

                ' The change amount is summed over every payment row, not taken from one row.
                Vuelto = 0
                For k As Integer = 0 To PagoRows.Length - 1
                    Vuelto = Vuelto + PagoRows(k).Item("Vuelto")
                Next

                ' Only the first three payment slots are printed, each only when its payment type
                ' code is above 0. They form a column at x 340 beside the totals.
                For x As Byte = 0 To 2
                    If Tpago(x) > 0 Then
                        e.Graphics.DrawString(TpagoCadena(x) & " : " & Format(Pagos(x), "C" & CStr(D)), FuenteCuerpoMed, BrushPapel, CSng(340), MargenSuperior)
                        MargenSuperior = CInt(MargenSuperior + (GrillaLineas + 5))
                    End If
                Next
                MargenSuperior = MargenInferior - 10
                If ExisteCliente(InicioCarga.Cliente) = True Then
                    ' Commas in the balance are turned into periods before Val parses it, because
                    ' Val reads only a period as the decimal mark. For example, "1234,5" becomes
                    ' 1234.5.
                    e.Graphics.DrawString("Su Saldo en Cuenta Corriente es : " & Format(Val(SaldoCliente(InicioCarga.Cliente).ToString.Replace(",", ".")), "C" & CStr(D)), FuenteCuerpoMed, BrushPapel, CSng(35), MargenSuperior)
                End If

                ' Reprints show the stored article count and sale total, negated like the other
                ' totals. A live sale copies the on-screen counters instead and records its sale
                ' number in NumTicket.
                If Presupuesto = True Or ReImprime Then
                    CantidadArticulos = CSng(PagoRows(0).Item("CantArticulos"))
                    e.Graphics.DrawString("Artículos : " & Format(-CantidadArticulos, "0.#"), FuenteCuerpoMed, Brushes.Red, MargenDerecho - 270, MargenInferior - 65)
                    e.Graphics.DrawString("Total : " & Format(-PagoRows(0).Item("TotalVenta"), "C" & CStr(D)), FuenteCuerpoMed, Brushes.Red, MargenDerecho - 155, MargenInferior - 65)
                Else

                    e.Graphics.DrawString(CajaVentas.ContadorArticulos.Texto.ToString, FuenteCuerpoMed, Brushes.Red, MargenDerecho - 270, MargenInferior - 65)
                    e.Graphics.DrawString(CajaVentas.Totalizador.Texto.ToString, FuenteCuerpoMed, Brushes.Red, MargenDerecho - 155, MargenInferior - 65)
                    NumTicket = NroVenta
                End If

            End If
            ' After the last row, a copias value below 1 starts a second full pass. linea, page
            ' number and totals are reset, so the copy repeats every page and recounts from zero.
            If linea >= CantDeLineas And copias < 1 Then
                copias += 1
                linea = 0
                nroPagina = 1
                TotalNeto = 0
                TotalIVA = 0
                e.HasMorePages = True
                Exit Sub
            End If
            ' A page break only advances the page number and keeps linea and the totals running.
            ' The normal finish resets everything and sets copias to 1.
            If CambiaPagina Then
                e.HasMorePages = True
                nroPagina += 1
            Else
                e.HasMorePages = False
                linea = 0
                copias = 1
                nroPagina = 1
                TotalNeto = 0
                TotalIVA = 0
            End If
        Catch ex As Exception
            ' Any failure while drawing ends the print job instead of asking for more pages.
            ' linea, copias, nroPagina and the totals are reset as at the end of a job.
            e.HasMorePages = False
            linea = 0
            copias = 1
            nroPagina = 1
            TotalNeto = 0
            TotalIVA = 0
            MsgBox(ex.Message)
        Finally
            ' Image.FromFile keeps the logo file open until the image is disposed, and the fonts,
            ' brush and format are rebuilt on every call. All of them are therefore released here,
            ' even after an error.
            If Not IsNothing(Logo) Then Logo.Dispose()
            FuenteCuerpoGrande.Dispose()
            Fuente7.Dispose()
            FuenteCuerpo.Dispose()
            FuenteCuerpoMed.Dispose()
            FuenteCuerpoNormal.Dispose()
            BrushPapel.Dispose()
            Formato.Dispose()
        End Try
    End Sub
End Class
