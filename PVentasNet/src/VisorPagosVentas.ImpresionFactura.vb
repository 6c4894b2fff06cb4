' Draws one page of a sales document (invoice, receipt or quote) onto a print page, and returns
' early to a separate routine when the document type is 9. Each call draws a header with the logo,
' document letter and number, store data, an optional client block and the column headings. It
' then draws item rows starting at the shared field linea, taken from HistoricodbDatatable or from
' the Cajaventas grid, and adds to the shared TotalNeto and TotalIVA. Across successive PrintPage
' calls the fields linea, nroPagina, copias and the totals carry the job's state. They decide
' whether another page follows, a second copy restarts from the first row, or the job ends and
' everything is reset.
Imports System.Drawing.Printing
Imports System.Drawing.Image
Imports System.Drawing.Imaging

Partial Public Class VisorPagosVentas
    Inherits System.Windows.Forms.Form

    Sub ImprimeABCX(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Type 9 is drawn entirely by ImprimeABCXReimpresionNotaDeCredito, so none of the layout
        ' or pagination below runs for it.
        If TipoDocImpreso = 9 Then
            ImprimeABCXReimpresionNotaDeCredito(e)
            Exit Sub
        End If


        ''Definiciones
        Dim anchohoja As Integer, altHoja As Integer
        Dim myBrush As New SolidBrush(Color.Black)
        Dim drawFormat As New StringFormat
        Dim drawFont As New Font("arial", 10, FontStyle.Bold)

        Dim drawFont11 As New Font("arial", 7, FontStyle.Regular)
        ' Tamaño and myFont both come from the TamañoFuente setting, and only myFont is used to
        ' draw item rows.
        Dim Tamaño As New Font("arial", My.MySettings.Default.TamañoFuente.SizeInPoints, FontStyle.Regular)
        Dim written As New Font("arial", 9, FontStyle.Bold)
        Dim drawFont2 As New Font("arial", 10, FontStyle.Regular)
        Dim lineespacing As Single
        Dim anchoCol As Integer
        Dim mitad As Integer
        Dim rec As Rectangle = e.MarginBounds
        Dim y As Integer = rec.Top
        Dim x As Single = rec.Left
        ' The row count comes from the same source the loop reads: the history table for quotes or
        ' reprints, otherwise the live sales grid.
        Dim CantidadDeLineas As Integer = 0
        ' NroImpresiones divides the page height and becomes 2 only in the short half-sheet case
        ' below; the page is still drawn once per call.
        Dim NroImpresiones As Integer = 1
        Dim registroInicio As Integer
        ' The setting's point size is rounded to an Integer. That integer sets the row font, the
        ' line height, the column offset and the half-sheet threshold.
        Dim TamañoFuente As Integer = My.MySettings.Default.TamañoFuente.SizeInPoints
        Dim Espaciador As Integer = 15
        Dim rango As Integer
        If Presupuesto Or ReImprime Then
            CantidadDeLineas = HistoricodbDatatable.Rows.Count
        Else
            CantidadDeLineas = Cajaventas.DataGrid1.RowCount
        End If


        ''Configuracion del Ticket
        If My.MySettings.Default.Apaisada Then
            ' rango caps how many item rows go on one page before a continuation page is forced;
            ' landscape allows 18.
            rango = 18
            Espaciador = 50
        ElseIf My.MySettings.Default.MediaHoja Then
            ' The half-sheet threshold shrinks as the font grows. With size 10 the limit is 20 -
            ' 10 = 10 lines, so an 8-line sale gets NroImpresiones 2, 9 rows per page and a
            ' 15-unit spacer.
            If CantidadDeLineas <= 20 - TamañoFuente Then
                NroImpresiones = 2
                rango = 9
                Espaciador = 15
            Else
                rango = 30
                Espaciador = 50
            End If
        Else
            rango = 30
            Espaciador = 50
        End If

        y = rec.Top
        ' Contador1 counts the rows drawn on this page, and flag1 records that the loop stopped
        ' early because lines remain.
        Dim Contador1 As Integer
        Dim flag1 As Boolean
        flag1 = False

        ' Layout uses the full page bounds rather than the margins, so most positions below are
        ' absolute page coordinates.
        anchohoja = e.PageSettings.Bounds.Width - 15
        ' The usable height is split by NroImpresiones before the spacer is taken off. For
        ' example, height 1100 with 2 impressions and spacer 15 gives 550 - 15 = 535.
        altHoja = e.PageSettings.Bounds.Height / NroImpresiones - Espaciador

        ''Setting the Fonts, brushes,StringFormat and variables
        Dim myFont1 As New System.Drawing.Font("arial", 10.0!, System.Drawing.FontStyle.Regular)
        Dim myFont11 As New System.Drawing.Font("arial", 7.0!, System.Drawing.FontStyle.Regular)
        Dim myFont As New System.Drawing.Font("arial", CType(TamañoFuente, Single), System.Drawing.FontStyle.Regular)
        Dim myFontbold As New System.Drawing.Font("arial", 9.0!, System.Drawing.FontStyle.Bold)
        Dim Leyenda As New System.Drawing.Font("arial", 10.0!, System.Drawing.FontStyle.Regular)
        Dim myBrush0 As New System.Drawing.SolidBrush(System.Drawing.Color.Black)
        Dim Rojo As New System.Drawing.SolidBrush(System.Drawing.Color.Red)
        Dim myFont2 As New System.Drawing.Font("arial", 14.0!, System.Drawing.FontStyle.Bold)
        Dim drawFont19 As New Font("arial", 9, FontStyle.Bold)
        Dim TITULO As New System.Drawing.Font("arial", 10.0!, System.Drawing.FontStyle.Regular)
        Dim format1 As New StringFormat
        Dim Devolver As Single
        ' Item rows advance by the height of the configured row font, and header and total lines
        ' advance by the height of the 9-point bold font.
        lineespacing = myFont.GetHeight(e.Graphics)
        Devolver = drawFont19.GetHeight(e.Graphics)
        MC = My.MySettings.Default.MC 'Modifica el ancho de las Columnas

        ' mitad first holds half the row font size and is then reused as half the page width. With
        ' size 10 and MC 20, anchoCol = 20 * 5 = 100, which shifts the quantity and price columns
        ' right.
        mitad = myFont.SizeInPoints / 2
        anchoCol = (MC * mitad)
        mitad = anchohoja / 2


        Try
            ' registroInicio keeps its default of zero, so the header block runs on every page,
            ' continuation pages included.
            If registroInicio = 0 Then
                ' cargar imagen de Logo
                Dim img As System.Drawing.Image = Nothing
                ' The image logo is used only when SeleccionLogo is on and the file exists in the
                ' application folder. If the setting is on and the file is missing, no logo or
                ' name is drawn.
                If My.MySettings.Default.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") Then
                    img = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")
                    If Not IsNothing(img) Then
                        ' The logo is stretched to 300 by 100, centered horizontally by starting
                        ' 150 left of the page middle, at y 50.
                        e.Graphics.DrawImage(img, mitad - 150, 50, 300, 100)

                        If My.MySettings.Default.MarcadeAgua Then

                            ''Impresion en Escala de Grises
                            Dim ia As New ImageAttributes

                            ''Definimos una matriz de 5x5.
                            Dim objMatrix As Single()() = _
                           New Single()() {New Single() {1, 0, 0, 0, 0}, _
                                            New Single() {0, 1, 0, 0, 0}, _
                                            New Single() {0, 0, 1, 0, 0}, _
                                            New Single() {0, 0, 0, 0.5, 0}, _
                                            New Single() {0.5, 0.5, 0.5, 0, 0}}
                            ' The matrix keeps the red, green and blue channels, halves alpha and
                            ' adds 0.5 to each color channel. The watermark therefore comes out
                            ' lighter and half transparent.
                            Dim objColorMatrix As New ColorMatrix(objMatrix)
                            ia.SetColorMatrix(objColorMatrix, ColorMatrixFlag.Default, ColorAdjustType.Default)


                            ''_________________________________________________________________
                            ''MARCA DE AGUA
                            ''___________________________________________________________________
                            ''Imprimir en escala de Grises
                            Dim W As Integer = img.Width
                            Dim H As Integer = img.Height
                            ' The watermark rectangle starts a sixth of the page height plus 150
                            ' down. With page height 1100 that is 183 + 150 = 333, and it
                            ' stretches to 250 above the usable bottom.
                            Dim cortesMarcaDeAgua As Integer = e.PageBounds.Height / 6
                            e.Graphics.DrawImage(img, New Rectangle(40, cortesMarcaDeAgua + 150, anchohoja - 75, altHoja - cortesMarcaDeAgua - 250), 0, 0, W, H, GraphicsUnit.Pixel, ia)
                            ''_________________________________________________________________
                        End If
                        ' The image is disposed right after both draws, which releases the logo
                        ' file for the next page.
                        img.Dispose()
                    End If
                ElseIf Not My.MySettings.Default.SeleccionLogo Then
                    ' cargar texto Logo
                    If Not My.MySettings.Default.Logo = "" And Not IsNothing(My.MySettings.Default.FuenteLogo) Then
                        Dim BRUSH As New SolidBrush(My.MySettings.Default.ColorLogoFore)
                        ' The text logo is roughly centered by moving left half its character
                        ' count times the font size. "ABC" at 20 points with mitad 400 starts at
                        ' 400 - 1.5 * 20 = 370.
                        e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, BRUSH, mitad - My.MySettings.Default.Logo.Length / 2 * My.MySettings.Default.FuenteLogo.SizeInPoints, 80)
                    Else
                        ' When no text logo is configured, the program name is drawn in the
                        ' default bold font instead.
                        e.Graphics.DrawString(NOMBREPrograma, drawFont, myBrush, mitad - NOMBREPrograma.Length / 2 * drawFont.SizeInPoints, 100)
                        y = y + lineespacing
                    End If
                End If


                Dim RazonSocial As String = ""
                Dim Direccion As String = ""
                Dim Localidad As String = ""
                Dim Provincia As String = ""
                Dim CodigoPostal As String = ""
                Dim Telefono As String = ""
                Dim CondiciondeIVA As String = ""
                Dim NumerodeCuit As String = ""
                Dim IngBrutos As String = ""
                Dim Email As String = ""
                Dim Pais As String = ""
                Dim Web As String = ""
                Dim InfoAdicional As String = ""
                Dim InfoAdicional2 As String = ""
                'Busco la Configuracion 
                BuscarConfiguracionComercio(RazonSocial, Direccion, Localidad, Provincia, CodigoPostal, Telefono, CondiciondeIVA, NumerodeCuit, IngBrutos, Email, Pais, Web, InfoAdicional, InfoAdicional2)


                ' The header restarts at a fixed y of 40, whatever the page margins are.
                y = 40
                ''******************************************************************
                'ARMO EL CENTRADO VERTICAL
                ''******************************************************************
                If Not My.MySettings.Default.MatrizPuntosTickets Then
                    ' This small box frames the document letter drawn just below. It is left out
                    ' when MatrizPuntosTickets is on, like the other boxes.
                    e.Graphics.DrawRectangle(Pens.Black, mitad - 15, 20, 25, 25)
                End If

                Dim CodFact As Char = ""
                Dim TipoFactura As Byte = TipoDocImpreso
                DocumentosCajadbDataTable.Clear()
                ' The document table is reloaded on every page, and the row whose Codigo equals
                ' the printed type supplies both the letter and the document name.
                DocumentosCajadbAdapter.Fill(DocumentosCajadbDataTable)
                DocRows = DocumentosCajadbDataTable.Select("Codigo =" & (TipoFactura))
                If DocRows.Length > 0 Then
                    Try
                        ' A value that cannot be read into the Char is ignored, and the letter
                        ' stays empty.
                        CodFact = DocRows(0)("TipoFactura")
                    Catch
                    End Try
                Else
                    CodFact = ""
                End If
                ' The letter sits at y 25, inside the 25-unit box drawn from y 20.
                e.Graphics.DrawString(CodFact, drawFont, Brushes.Black, mitad - 10, y - 15)

                Dim TipoCopia As String
                If DocRows.Length > 0 Then
                    TipoCopia = DocRows(0)("TipoDocumento")
                Else
                    ' Without a matching document row, the heading falls back to "Ticket".
                    TipoCopia = "Ticket"
                End If
                ''******************************************************************
                ''Imprimir TIPO DE COPIA - Nro FC/Remito/Tique
                ''******************************************************************
                mitad = anchohoja - 260
                ' The right-hand header column starts 260 units from the right edge, and mitad now
                ' holds that x for the following lines. These lines read PagoRows(0), so at least
                ' one payment row must exist; an empty array raises and is handled by the Catch.
                e.Graphics.DrawString(TipoCopia & " N°:" & My.MySettings.Default.NCF & "-" & Venta.Text, drawFont, myBrush, mitad, y)
                y = y + Devolver

                '**********************
                'Fecha y Hora
                '**********************

                e.Graphics.DrawString("Caja Nº " & PagoRows(0)("NroCaja") & " Nro. Empleado: " & PagoRows(0)("CodVendedor"), drawFont2, myBrush, mitad, y)
                y = y + Devolver
                e.Graphics.DrawString("Fecha: " & Format(FechaDocumento, "dd/MM/yyyy") & "  Hora: " & Format(FechaDocumento, "HH:mm:ss"), drawFont2, myBrush, mitad, y)
                y = y + Devolver
                e.Graphics.DrawString("Nro CUIT:" & NumerodeCuit, drawFont19, Brushes.Black, mitad, y)
                y = y + Devolver
                e.Graphics.DrawString("Ing. Brutos:" & IngBrutos, drawFont19, Brushes.Black, mitad, y)
                y = y + Devolver
                e.Graphics.DrawString("Cond. IVA:" & CondiciondeIVA & " " & InfoAdicional, drawFont19, Brushes.Black, mitad, y)
                y = y + Devolver
                ' The page and copy numbers come from the shared fields that the end of this
                ' method updates.
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, drawFont19, Brushes.Black, mitad, y)
                y = 40
                ' The left column starts again at y 40 with the current time, then the store data
                ' from y 60 at x 35.
                e.Graphics.DrawString("COPIA " & Now(), drawFont, myBrush, 35, y)
                y = 60
                e.Graphics.DrawString(RazonSocial, drawFont19, Brushes.Black, 35, y)
                y = y + Devolver
                e.Graphics.DrawString(Direccion, drawFont19, Brushes.Black, 35, y)
                y = y + Devolver
                e.Graphics.DrawString("(" & CodigoPostal & ") " & Localidad & " " & Provincia, drawFont19, Brushes.Black, 35, y)
                y = y + Devolver
                e.Graphics.DrawString("Tél: " & Telefono, drawFont19, Brushes.Black, 35, y)
                y = y + Devolver
                e.Graphics.DrawString("Email: " & Email, drawFont19, Brushes.Black, 35, y)

                If Not My.MySettings.Default.MatrizPuntosTickets Then
                    ' The boxes stack at fixed heights: store data 20 to 170, legend 170 to 230,
                    ' blank 230 to 290, and the shaded column header 290 to 310.
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, anchohoja - 40, 150) 'imprime los datos del comercio
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, anchohoja - 40, 60) 'imprime la leyenda 
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, anchohoja - 40, 60) 'imprime vacio
                    ''_________________________________________________________
                    ''imprime rectangulo de encabezado 
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, anchohoja - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, anchohoja - 40, 20)
                    ' Three 20-unit footer bands sit at altHoja - 70, - 50 and - 30. With altHoja
                    ' 1085 they start at 1015, 1035 and 1055.
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, altHoja - 70, anchohoja - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, altHoja - 70, anchohoja - 40, 20)

                    e.Graphics.DrawRectangle(Pens.Black, 20, altHoja - 50, anchohoja - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, altHoja - 30, anchohoja - 40, 20)
                End If

                ''************************************************************
                'BUSCO LA INFORMACION DEL CLIENTE
                ''************************************************************
                Dim DireccionCliente As String = ""
                Dim Localidad2 As String = ""
                Dim Telefono2 As String = ""
                Dim NumDoc As String = ""
                Dim CondVenta As String = ""
                Dim EntreCalles As String = ""
                Dim TelCelular As String = ""
                Dim EmailCliente As String = ""
                Dim FechaNac As String = ""
                Dim CodPostal As String = ""
                Dim TipoDoc As String = ""
                Dim Prov As String = ""
                Dim NumTipoDoc As String = ""
                Dim DNI As String = ""

                Dim BonificaCliente As Boolean = False
                Dim ComprobacionDebito As Boolean = False
                Dim PorcBonifica As String = ""
                Dim Condiva As String = ""

                ' The client block is drawn only for a positive client code. RazonSocial and
                ' IngBrutos are passed to BuscarCliente along with the client fields.
                If Cliente > 0 Then


                    BuscarCliente(Cliente, RazonSocial, DireccionCliente, Localidad2, Prov, CodPostal, Telefono2, NumDoc, DNI, IngBrutos, EmailCliente, FechaNac, CondVenta, EntreCalles, TipoDoc, TelCelular, NumTipoDoc, BonificaCliente, ComprobacionDebito, PorcBonifica, Condiva, CodPostal)


                    ' Client lines start at y 175, inside the legend box.
                    y = 175
                    e.Graphics.DrawString("Cliente: " & Cliente & " " & RazonSocial & " Documento: " & NumTipoDoc, drawFont2, myBrush, 35, y)
                    y = y + Devolver
                    e.Graphics.DrawString(My.MySettings.Default.IT & ": " & DNI & "  Cond. " & My.MySettings.Default.IVA & ": " & Condiva, drawFont2, myBrush, 35, y)
                    y = y + Devolver
                    e.Graphics.DrawString("Domicilio: " & DireccionCliente & "  Localidad: " & Localidad2 & " Provincia: " & Prov, drawFont2, myBrush, 35, y)
                    y = y + Devolver

                    y = y + Devolver
                    y = y + Devolver
                End If


                ' This default is overwritten by the page decision at the end of the Try.
                e.HasMorePages = False

                'Comienzo a imprimir el leyenda del Pago
                y = 175 + 5 * Devolver
                ' The note goes five header lines below 175, after the three client lines and two
                ' blank advances. With a line height of 14 that is y 245, inside the blank box.
                e.Graphics.DrawString("Nota:" & PagoRows(0)("Observaciones"), written, myBrush, 40, y)
                e.Graphics.DrawString("puntoventa.example", drawFont11, myBrush, anchohoja - 150, altHoja - 10)

                'ENCABEZO DE COLUMNAS
                If InicioCarga.TipoDocImpreso = 1 Then
                    ' Type 1 gets eight columns, including the VAT rate, VAT amount and gross
                    ' total. Other types get five. The numeric columns move right by anchoCol.
                    y = 295
                    e.Graphics.DrawString("Codigo", written, myBrush, 30, y)

                    e.Graphics.DrawString("Descripcion", written, myBrush, 40 + (anchoCol / 2), y)
                    e.Graphics.DrawString("Cantidad", written, myBrush, 120 + (anchoCol), y)
                    e.Graphics.DrawString("Precio/U", written, myBrush, 180 + (anchoCol), y)
                    e.Graphics.DrawString("SubTotal", written, myBrush, 260 + (anchoCol), y)
                    e.Graphics.DrawString(My.MySettings.Default.IVA & "%", written, myBrush, 360 + (anchoCol), y)
                    e.Graphics.DrawString("Subtotal " & My.MySettings.Default.IVA, written, myBrush, 410 + (anchoCol), y)
                    e.Graphics.DrawString("Total con " & My.MySettings.Default.IVA, written, myBrush, 490 + (anchoCol), y)
                    y = y + lineespacing
                Else
                    y = 295
                    e.Graphics.DrawString("Codigo", written, myBrush, 30, y)
                    e.Graphics.DrawString("Descripcion", written, myBrush, 160, y)
                    e.Graphics.DrawString("Cantidad", written, myBrush, anchoCol + 320, y)
                    e.Graphics.DrawString("Precio/U", written, myBrush, anchoCol + 390, y)
                    e.Graphics.DrawString("SubTotal", written, myBrush, anchoCol + 470, y)
                    y = y + lineespacing
                End If


            End If
            'TASAS: de IVA
            CajadbDatatable.Clear()
            ' CajadbDatatable is refilled each page because the grid path reads each row's VAT
            ' rate from it by position.
            CajadbAdapter.Fill(CajadbDatatable)

            Dim ImporteAcumulado As Decimal
            Dim Importe As Decimal
            Dim PrecioProducto2 As Decimal
            Dim codBarras As String = ""
            Dim Descripcion As String = ""

            Dim PrecioProducto As Decimal
            Dim Unidadess As Decimal
            Dim TasaIVAProducto As Single = 0
            Dim Codpres As Char = ""


            ' Rows start at y 315, just under the shaded header band.
            y = 315
            Dim j2 As Long
            ' The loop resumes from the shared linea, so a continuation page picks up at the first
            ' row not yet printed.
            For j2 = linea To CantidadDeLineas - 1

                If InicioCarga.Presupuesto Or ReImprime Then
                    ' Only the first character of the operation code is kept; it decides whether
                    ' the row adds to or subtracts from the totals.
                    Codpres = Mid(HistoricodbDatatable.Rows(j2)("codoperacion").ToString, 1, 1)
                    codBarras = HistoricodbDatatable.Rows(j2)("CodBarras").ToString
                    If InicioCarga.TipoDocImpreso = 1 Then
                        ' Descriptions are cut shorter for type 1 (MC - 15 characters) to leave
                        ' room for the extra columns. MC must be at least 15 here, since Mid
                        ' rejects a negative length.
                        Descripcion = Mid(HistoricodbDatatable.Rows(j2)("Descripcion").ToString.ToLower, 1, MC - 15)
                    Else
                        Descripcion = Mid(HistoricodbDatatable.Rows(j2)("Descripcion").ToString.ToLower, 1, MC + 10)
                    End If

                    Unidadess = HistoricodbDatatable.Rows(j2)("Unidades")
                    PrecioProducto = HistoricodbDatatable.Rows(j2)("PrecioUnitario")
                    TasaIVAProducto = HistoricodbDatatable.Rows(j2)("TasaIVA")
                Else
                    Codpres = Mid(Cajaventas.DataGrid1.Rows(j2).Cells("codprecio").Value.ToString, 1, 1)
                    codBarras = Cajaventas.DataGrid1.Rows(j2).Cells("CodBarras").Value.ToString

                    Descripcion = Mid(Cajaventas.DataGrid1.Rows(j2).Cells("Descripcion").Value.ToString.ToLower, 1, MC)

                    If InicioCarga.TipoDocImpreso = 1 Then
                        Descripcion = Mid(Cajaventas.DataGrid1.Rows(j2).Cells("Descripcion").Value.ToString.ToLower, 1, MC - 15)
                    Else
                        Descripcion = Mid(Cajaventas.DataGrid1.Rows(j2).Cells("Descripcion").Value.ToString.ToLower, 1, MC + 10)
                    End If
                    Unidadess = Cajaventas.DataGrid1.Rows(j2).Cells("Cantidad").Value
                    PrecioProducto = Cajaventas.DataGrid1.Rows(j2).Cells("PrecioUnitario").Value
                    ' The VAT rate is taken from CajadbDatatable at the grid row's index, so the
                    ' table rows must line up one-for-one with the grid rows.
                    TasaIVAProducto = CajadbDatatable.Rows(j2)("IVA")
                End If

                e.HasMorePages = False

                If InicioCarga.TipoDocImpreso = 1 Then
                    If Not My.MySettings.Default.MatrizPuntosTickets Then

                        ' Each row gets an outline as tall as the rounded line height.
                        e.Graphics.DrawRectangle(Pens.Black, 20, y, anchohoja - 40, Convert.ToSingle(System.Math.Round(lineespacing, 0)))


                    End If
                    e.Graphics.DrawString(codBarras, myFont, myBrush, 25, y)

                    e.Graphics.DrawString(Descripcion, myFont, myBrush, 40 + (anchoCol / 2), y)
                    e.Graphics.DrawString(Unidadess, myFont, myBrush, 140 + (anchoCol), y)
                    ' The stored unit price includes VAT. With 121 at 21%, the net price is 121 /
                    ' 1.21 = 100. The division runs in Decimal.
                    PrecioProducto2 = PrecioProducto / (1 + (CDec(TasaIVAProducto) / 100)) 'precio unitario sin iva
                    e.Graphics.DrawString(Format(PrecioProducto2, "C" & D), myFont, myBrush, 180 + (anchoCol), y)
                    ' The net line amount is units times the net unit price. Two units at 100 net
                    ' give 200.
                    ImporteAcumulado = Unidadess * PrecioProducto2
                    ' "+" and "C" add to the net total, while "-" and "B" subtract. Any other code
                    ' still prints the row but leaves the total unchanged.
                    Select Case Codpres
                        Case "+"

                            TotalNeto = TotalNeto + ImporteAcumulado
                        Case "-"

                            TotalNeto = TotalNeto - ImporteAcumulado
                        Case "B"

                            TotalNeto = TotalNeto - ImporteAcumulado
                        Case "C"

                            TotalNeto = TotalNeto + ImporteAcumulado
                    End Select

                    e.Graphics.DrawString(Format(ImporteAcumulado, "C" & D), myFont, myBrush, 260 + (anchoCol), y)
                    e.Graphics.DrawString(Format(TasaIVAProducto, "00.00"), myFont, myBrush, 350 + (anchoCol), y)
                    ' The VAT amount is the gross price minus the net price, times the units. Two
                    ' units at 121 with 21% give (121 - 100) * 2 = 42, while the gross column
                    ' shows 242.
                    Importe = (PrecioProducto - PrecioProducto / (1 + (CDec(TasaIVAProducto) / 100))) * Unidadess
                    e.Graphics.DrawString(Format(Importe, "C" & D), myFont, myBrush, 410 + (anchoCol), y)
                    e.Graphics.DrawString(Format(PrecioProducto * Unidadess, "C" & D), myFont, myBrush, 490 + (anchoCol), y)
                    e.Graphics.DrawString(Codpres, myFont, myBrush, 480 + (anchoCol), y)

                    ' The VAT total follows the same sign rules as the net total.
                    Select Case Codpres
                        Case "+"

                            TotalIVA = TotalIVA + Importe
                        Case "-"

                            TotalIVA = TotalIVA - Importe
                        Case "B"

                            TotalIVA = TotalIVA - Importe
                        Case "C"

                            TotalIVA = TotalIVA + Importe
                    End Select
                Else
                    If Not My.MySettings.Default.MatrizPuntosTickets Then

                        e.Graphics.DrawRectangle(Pens.Black, 20, y, anchohoja - 40, Convert.ToSingle(System.Math.Round(lineespacing, 0)))

                    End If
                    ' The non-type-1 layout uses fixed x positions for code and description and
                    ' anchoCol offsets only for the numbers.
                    e.Graphics.DrawString(codBarras, myFont, myBrush, 25, y)
                    e.Graphics.DrawString(Descripcion.ToString, myFont, myBrush, 160, y)
                    e.Graphics.DrawString(Unidadess, myFont, myBrush, anchoCol + 340, y)

                    If InicioCarga.TipoDocImpreso = 1 Then
                        PrecioProducto2 = Convert.ToSingle(PrecioProducto) / (1 + (TasaIVAProducto / 100)) 'precio unitario sin iva
                    Else
                        PrecioProducto2 = PrecioProducto
                    End If
                    ' In this branch the type is not 1, so the stored unit price is printed
                    ' unchanged, with two decimals.
                    e.Graphics.DrawString(Format(PrecioProducto2, "0.00"), myFont, myBrush, anchoCol + 390, y)
                    If InicioCarga.TipoDocImpreso = 9 Then
                        ' For type 9 the quantity is negated before the amounts are computed, so
                        ' both totals move the other way. Three units at 50 give -150.
                        Unidadess = -Unidadess
                    End If
                    ImporteAcumulado = Unidadess * PrecioProducto2
                    Select Case Codpres
                        Case "+"

                            TotalNeto = TotalNeto + ImporteAcumulado
                        Case "-"

                            TotalNeto = TotalNeto - ImporteAcumulado
                        Case "B"

                            TotalNeto = TotalNeto - ImporteAcumulado
                        Case "C"

                            TotalNeto = TotalNeto + ImporteAcumulado
                    End Select
                    e.Graphics.DrawString(Format(ImporteAcumulado, "0.00"), myFont, myBrush, anchoCol + 470, y)


                    ' The VAT amount is computed in Single precision here. TotalIVA still
                    ' accumulates, but the totals block prints it only for type 1.
                    Importe = (Convert.ToSingle(PrecioProducto) - Convert.ToSingle(PrecioProducto) / (1 + (TasaIVAProducto / 100))) * Convert.ToSingle(Unidadess)
                    Select Case Codpres
                        Case "+"

                            TotalIVA = TotalIVA + Importe
                        Case "-"

                            TotalIVA = TotalIVA - Importe
                        Case "B"

                            TotalIVA = TotalIVA - Importe
                        Case "C"

                            TotalIVA = TotalIVA + Importe
                    End Select
                End If


                Contador1 = Contador1 + 1
                y = y + lineespacing
                linea = linea + 1
                ' A page break happens when the next row would fall past 75 above the usable
                ' bottom or when rango rows are on the page, and only while lines remain. With
                ' rango 30, the 30th row triggers it and linea already points to row 31.
                If (y >= altHoja - 75 Or Contador1 >= rango) And linea < CantidadDeLineas Then
                    Contador1 = 0
                    flag1 = True
                    ' The continuation notice goes in the middle footer band.
                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina + 1 & "...", written, myBrush, anchohoja - 160, altHoja - 47)
                    Exit For
                End If
            Next j2

            ' Totals start 65 above the usable bottom, in the first footer band.
            y = altHoja - 65

            ' Totals, payments and change print only on the page that finishes the last line.
            If linea >= CantidadDeLineas Then
                ' LEYENDA DE LOS TOTALES
                e.Graphics.DrawString("Total Neto : " & Format(TotalNeto, "C" & D), written, myBrush, 35, y)

                y = y + (Devolver + 5)
                If InicioCarga.TipoDocImpreso = 1 Then

                    e.Graphics.DrawString("Total " & My.MySettings.Default.IVA & " : " & Format(TotalIVA, "C" & D), written, myBrush, 35, y)
                    y = y + (Devolver + 5)
                    ' For type 1 the grand total is net plus VAT, for example 200 + 42 = 242.
                    e.Graphics.DrawString("Total : " & Format((TotalNeto + TotalIVA), "C" & D), written, myBrush, 35, y)
                    y = y + (Devolver + 5)
                End If


                For i As Integer = 0 To Me.PagoRows.Length - 1
                    ' Each pass overwrites Recargo, Bonificacion and DevEnv, so the last payment
                    ' row's values remain. Zero or negative values become 0.
                    Recargo = IIf(Me.PagoRows(i)("Recargo") > 0, Me.PagoRows(i)("Recargo"), 0)
                    Bonificacion = IIf(Me.PagoRows(i)("Bonificacion") > 0, Me.PagoRows(i)("Bonificacion"), 0)
                    DevEnv = IIf(Me.PagoRows(i)("DevEnvases") > 0, Me.PagoRows(i)("DevEnvases"), 0)
                Next i


                ' Surcharge, discount and returns form a second column at x 220, starting from the
                ' same top line as the totals.
                y = altHoja - 65
                If Recargo > 0 Then
                    e.Graphics.DrawString("Recargo : " & Format(Recargo, "C" & D), written, myBrush, 220, y)
                    y = y + (Devolver + 5)
                End If
                If Bonificacion > 0 Then
                    e.Graphics.DrawString("Bonificacion : " & Format(Bonificacion, "C" & D), written, myBrush, 220, y)
                    y = y + (Devolver + 5)
                End If

                If DevEnv > 0 Then
                    e.Graphics.DrawString("Dev.Envases : " & Format(DevEnv, "C" & D), written, myBrush, 220, y)
                    y = y + Devolver
                End If

                y = altHoja - 65

                For i As Integer = 0 To Me.PagoRows.Length - 1
                    ' The payment arrays are written by index, so each must hold at least as many
                    ' slots as there are payment rows.
                    Tpago(i) = Me.PagoRows(i)("CodTipoPago")
                    Pagos(i) = Me.PagoRows(i)("Pago")
                    TpagoCadena(i) = Me.PagoRows(i)("TiposDePago").ToString()
                Next i

                ''   Calcular Vuelto
                Vuelto = 0
                For i As Integer = 0 To Me.PagoRows.Length - 1
                    Vuelto = Vuelto + Me.PagoRows(i)("Vuelto")
                Next i

                ''Imprimir Pagos
                For nPago As Byte = 0 To 2

                    ' Only the first three slots are checked, and only those with a positive
                    ' payment type print, in a third column at x 300.
                    If Tpago(nPago) > 0 Then
                        e.Graphics.DrawString(TpagoCadena(nPago) & " : " & Format(Pagos(nPago), "C" & D), written, myBrush, 300, y)
                        y = y + (Devolver + 5)
                    End If

                Next
                y = altHoja - 30

                ' The change is drawn in the bottom-right footer band.
                e.Graphics.DrawString("Su Vuelto : " & Format(Vuelto, "C" & D), written, myBrush, anchohoja - 160, y)
                y = altHoja - 10

                If InicioCarga.ExisteCliente(Cliente) Then
                    ' Commas are turned into periods before Val, because Val reads only a period
                    ' as the decimal separator. "1234,50" becomes 1234.5.
                    e.Graphics.DrawString("Su Saldo en Cuenta Corriente es : " & Format(Val(SaldoCliente(Cliente).ToString.Replace(",", ".")), "C" & D), written, myBrush, 35, y)
                End If

                If InicioCarga.Presupuesto Or ReImprime Then
                    ' For quotes and reprints, the article count and total come from the first
                    ' payment row. Otherwise they are copied from the text of the sales screen's
                    ' counters.
                    Dim ArticulosTotal As Single = PagoRows(0)("CantArticulos")
                    e.Graphics.DrawString("Artículos : " & Format(ArticulosTotal, "0.#"), written, Rojo, anchohoja - 270, altHoja - 65)
                    e.Graphics.DrawString("Total : " & Format(PagoRows(0)("TotalVenta"), "C" & D), written, Rojo, anchohoja - 155, altHoja - 65)
                Else


                    ''Imprimir Articulos()
                    e.Graphics.DrawString(Cajaventas.ContadorArticulos.Texto.ToString, written, Rojo, anchohoja - 270, altHoja - 65)

                    ''Imprimir Importe
                    e.Graphics.DrawString(Cajaventas.Totalizador.Texto.ToString, written, Rojo, anchohoja - 155, altHoja - 65)
                    ' The ticket number is kept for the report printouts.
                    InicioCarga.NumTicket = InicioCarga.NroVenta ''Para impresion << Informes >>
                End If


            End If

            ' When the last line is done and copias is below 1, the job restarts from row 0 with
            ' fresh totals and asks for another page, which prints the second copy. Because the
            ' end of a job leaves copias at 1, that second copy depends on copias being below 1
            ' when the job starts.
            If linea >= CantidadDeLineas And copias < 1 Then
                copias = copias + 1
                linea = 0
                nroPagina = 1
                TotalNeto = 0
                TotalIVA = 0
                e.HasMorePages = True
                Exit Sub
            End If
            ' flag1 means the loop broke early. linea already points past the last printed row, so
            ' only the page number needs to move.
            If flag1 Then
                e.HasMorePages = True
                nroPagina = nroPagina + 1
            Else

                e.HasMorePages = False
                ' The end of the job resets the shared state so the next print starts at row 0 on
                ' page 1 with zero totals.
                linea = 0
                copias = 1
                nroPagina = 1
                TotalNeto = 0
                TotalIVA = 0
            End If

        Catch ex As Exception
            ' Any error ends the job after the message. linea, copias, nroPagina and the totals
            ' are reset as at the end of a job.
            e.HasMorePages = False
            linea = 0
            copias = 1
            nroPagina = 1
            TotalNeto = 0
            TotalIVA = 0
            MsgBox(ex.Message)
        Finally
            ' Finally runs on every exit, including the early return for the second copy, so each
            ' font, brush and format created above is disposed once per page.
            myBrush.Dispose()
            drawFormat.Dispose()
            drawFont.Dispose()
            drawFont11.Dispose()
            Tamaño.Dispose()
            written.Dispose()
            drawFont2.Dispose()
            myFont1.Dispose()
            myFont11.Dispose()
            myFont.Dispose()
            myFontbold.Dispose()
            Leyenda.Dispose()
            myBrush0.Dispose()
            Rojo.Dispose()
            myFont2.Dispose()
            drawFont19.Dispose()
            TITULO.Dispose()
            format1.Dispose()
        End Try

    End Sub

End Class
