' Draws one printed page of a receipt for a customer's current-account payment. The PrintPage
' handler at the end calls it on every page request. ImprimeABCX builds a header from a logo or
' text banner, the store settings, the document-type row matching InicioCarga.TipoDocImpreso and
' the client typed in TCodigo. It then prints a single payment line: the amount comes from
' TextBox1, and the client code and balance come from the current grid row. The page and copy
' state lives in values held outside the method (linea, nroPagina, copias, TotalNeto, TotalIVA),
' which persist between PrintPage calls; the last block uses them to request a continuation page
' or one duplicate copy, and resets them when the job ends.
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Printing
Imports JRControles


Partial Public Class DeudasClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders the page for one PrintPage event. It reads InicioCarga.TipoDocImpreso, TCodigo,
    ''' TextBox1, Nota and grdDataGrid.CurrentRow, so these must describe the payment before the
    ''' print job starts. The final block sets e.HasMorePages, which decides whether the event fires
    ''' again.
    ''' </summary>
    Public Sub ImprimeABCX(ByVal e As PrintPageEventArgs)




        ' Document type 9 draws nothing and leaves e.HasMorePages at its default of False, so the
        ' job ends with a blank page.
        If InicioCarga.TipoDocImpreso = 9 Then

        Else
            Dim AltoEncabezado, AnchoA4, Alto, i,
                TotalX, filas, LineasXtick As Integer
            Dim YY As Long
            Dim sFila, STipoDocumento As String
            Dim Cant, Iva3, EXE, SubTotalIVA, SubTotalNeto, Precio As Decimal
            Dim TipoDoc As Char
            Dim LOGO As Image

            Dim MatrizPtos As Integer
            'Para la cuenta corriente del cliente
            Dim NumCli As String
            Dim ImporteABonar As Decimal
            Dim maxX As Single = e.MarginBounds.Top
            Dim maxY As Single = e.MarginBounds.Left
            Dim NombreCliente As String = ""
            Dim margentop As Integer = e.MarginBounds.Top
            Dim imprimirDoc As Boolean
            Dim x As Integer = 0

            ' filas is fixed at 1, so the item loop below prints at most one line per job.
            imprimirDoc = False
            filas = 1
            AltoEncabezado = 1
            LineasXtick = 0
            ' The configured font size is rounded to whole points; it sets both the body font and
            ' the half-sheet test below.
            Dim tamañoenpuntos As Integer = My.Settings.TamañoFuente.SizeInPoints
            MatrizPtos = 15
            ' Landscape allows 18 rows per page with a 50-unit bottom reserve. Half-sheet mode
            ' applies while filas is at most 20 minus the font size (e.g. 1 <= 20 - 10); it halves
            ' the usable height and allows 9 rows with a 15-unit reserve. Otherwise A4 allows 30
            ' rows with 50.
            If My.Settings.Apaisada Then
                LineasXtick = 18
                MatrizPtos = 50
            Else
                If My.Settings.MediaHoja Then
                    If filas <= 20 - tamañoenpuntos Then
                        AltoEncabezado = 2
                        LineasXtick = 9
                        MatrizPtos = 15
                    Else
                        LineasXtick = 30
                        MatrizPtos = 50
                    End If
                Else
                    'A4
                    LineasXtick = 30
                    MatrizPtos = 50
                End If
            End If

            ' Page bounds are in hundredths of an inch, so A4 portrait (827 by 1169) gives AnchoA4
            ' 812. In A4 mode Alto becomes 1169 / 1 - 50 = 1119, the y limit that the footer bands
            ' are drawn against.
            AnchoA4 = e.PageSettings.Bounds.Width - 15

            ' AltoEncabezado of 2 in half-sheet mode puts the footer in the upper half of the
            ' sheet.
            Alto = (e.PageSettings.Bounds.Height / AltoEncabezado) - MatrizPtos
            Dim fuenteNEgritas As New Font("arial", 10, FontStyle.Bold)

            Dim MiBrocha As New SolidBrush(Color.Black)
            Dim fuente As New Font("arial", 7, FontStyle.Regular)
            Dim MiFuente9 As New Font("arial", tamañoenpuntos, FontStyle.Regular)
            Dim MiFuente11 As New Font("arial", 9, FontStyle.Bold)
            Dim MiFuente12n As New Font("arial", 10, FontStyle.Regular)
            Dim AltoNegritas As Integer = fuenteNEgritas.GetHeight(e.Graphics)
            Dim AltoLineaCopiada As Integer = MiFuente9.GetHeight(e.Graphics)

            Dim textoalineado As New StringFormat


            'calculamos el alto de cada fuente


            Dim AltoFuente11, AltoFuente9 As Single
            Dim IncrementoY As Integer
            ' AltoFuente11 is measured from the body font MiFuente9, and AltoFuente9 from the
            ' 9-point bold MiFuente11. The first spaces item rows; the second spaces header lines.
            AltoFuente11 = MiFuente9.GetHeight(e.Graphics)
            AltoFuente9 = MiFuente11.GetHeight(e.Graphics)
            Dim FilaTabla As Integer
            ' FilaTabla shifts the item columns right by My.Settings.MC times half the body font
            ' size. For example, MC 4 with a 10-point font gives 4 * 5 = 20, so Descripcion moves
            ' from 40 to 50 and Cantidad from 120 to 140.
            i = My.Settings.MC

            IncrementoY = CInt(MiFuente9.SizeInPoints / 2)
            FilaTabla = i * IncrementoY
            ' Horizontal centre used for the logo and document letter. For A4 it is Round(812 / 2)
            ' = 406, so the 300-wide logo spans 256 to 556.
            Dim mitadceldas As Integer = Round(AnchoA4 / 2)

            Try
                ' x is still 0 here, so the header block runs on every page, including
                ' continuation pages and copies.
                If x = 0 Then
                    LOGO = Nothing
                    ' An image logo is used only when SeleccionLogo is on and ImagenLogo.tmp
                    ' exists in the application folder. When SeleccionLogo is on but the file is
                    ' missing, neither a logo nor a banner is drawn.
                    If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString() & "/ImagenLogo.tmp") Then
                        LOGO = Image.FromFile(My.Application.Info.DirectoryPath.ToString() & "/ImagenLogo.tmp")
                        If Not IsNothing(LOGO) Then
                            e.Graphics.DrawImage(LOGO, mitadceldas - 150, 50, 300, 100)


                            ' For the watermark, the matrix halves alpha and its last row adds 0.5
                            ' to red, green and blue. The logo is therefore redrawn faded and
                            ' lightened across the item area.
                            If My.Settings.MarcadeAgua Then 'marca de agua con el logo
                                Dim imagenAtributo As New System.Drawing.Imaging.ImageAttributes()
                                Dim matrizColores As Single()() =
                                  {
                                      New Single() {1, 0, 0, 0, 0},
                                      New Single() {0, 1, 0, 0, 0},
                                      New Single() {0, 0, 1, 0, 0},
                                      New Single() {0, 0, 0, 0.5F, 0},
                                      New Single() {0.5F, 0.5F, 0.5F, 0, 0}
                                  }
                                Dim colorMatrix As New System.Drawing.Imaging.ColorMatrix(matrizColores)
                                imagenAtributo.SetColorMatrix(colorMatrix, System.Drawing.Imaging.ColorMatrixFlag.[Default], System.Drawing.Imaging.ColorAdjustType.[Default])
                                Dim anchoOriginal As Integer = LOGO.Width
                                Dim altoOriginal As Integer = LOGO.Height
                                ' The watermark box starts a sixth of the page height plus 150
                                ' down. On A4 that is 195 + 150 = 345, with height 1119 - 195 -
                                ' 250 = 674 and width 812 - 75 = 737.
                                Dim minY As Integer = e.PageBounds.Height / 6
                                e.Graphics.DrawImage(LOGO, New Rectangle(40, minY + 150, AnchoA4 - 75, (Alto - minY) - 250),
                                                     0, 0, anchoOriginal, altoOriginal, GraphicsUnit.Pixel, imagenAtributo)
                            End If

                        End If
                    Else

                        If Not My.Settings.SeleccionLogo Then
                            ' A custom text banner needs both a non-empty text and a font. Its x
                            ' is roughly centred by subtracting half the character count times the
                            ' point size; e.g. a 10-character logo in 12 pt starts at 406 - 60 =
                            ' 346.
                            If (My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo)) Then
                                Dim ColorLogoFore As Brush = New SolidBrush(My.Settings.ColorLogoFore)
                                e.Graphics.DrawString(My.Settings.Logo,
                                                  My.Settings.FuenteLogo,
                                                  ColorLogoFore,
                                                  (mitadceldas - (My.Settings.Logo.Length() / 2 * My.Settings.FuenteLogo.SizeInPoints)),
                                                  80)

                            Else
                                ' Without a custom banner, the program name is drawn in 10-point
                                ' bold at y 100, centred the same way.
                                e.Graphics.DrawString(InicioCarga.NOMBREPrograma, fuenteNEgritas, MiBrocha,
                                                  (mitadceldas - (InicioCarga.NOMBREPrograma.Length() / 2 *
                                                                  fuenteNEgritas.SizeInPoints)), 100)
                                margentop = margentop + AltoFuente11

                            End If
                        End If
                    End If


                    Dim TxtNombre As String = ""
                    Dim TxtDomicilioEmpresa As String = ""
                    Dim TxtLocalidadEmpresa As String = ""
                    Dim TxtProvinciaEmpresa As String = ""
                    Dim TxtCPostalEmpresa As String = ""
                    Dim TxtTel As String = ""
                    Dim TxtCondIVA As String = ""
                    Dim TxtNroCUIT As String = ""
                    Dim TxtNroIIBB As String = ""
                    Dim TxtEmail As String = ""
                    Dim TxtWeb As String = ""
                    Dim TxtBAS1 As String = ""
                    Dim TxtDetalleIVA As String = ""
                    Dim TxtCondVenta As String = ""

                    ' The strings start empty and are printed as they stand after this call, so
                    ' anything it leaves unset shows as an empty header field.
                    BuscarConfiguracionComercio(TxtNombre, TxtDomicilioEmpresa, TxtLocalidadEmpresa, TxtProvinciaEmpresa, TxtCPostalEmpresa,
                                                   TxtTel, TxtCondIVA, TxtNroCUIT, TxtNroIIBB, TxtEmail, TxtWeb, TxtBAS1, TxtDetalleIVA, TxtCondVenta)


                    ' The right-hand column restarts at y 40 whatever the banner did above.
                    margentop = 40

                    ' The small box at the top centre frames the document letter drawn at
                    ' mitadceldas - 10. Dot-matrix mode omits all boxes and bands.
                    If Not My.Settings.MatrizPuntosTickets Then
                        e.Graphics.DrawRectangle(Pens.Black, (mitadceldas - 15), 20, 25, 25)
                    End If

                    Dim letrafactura As Char = ""
                    Dim NroTipoDoc As Byte
                    NroTipoDoc = InicioCarga.TipoDocImpreso
                    ' The document types are reloaded on every page. The row whose Codigo equals
                    ' TipoDocImpreso supplies the letter and the title.
                    DocumentosCajadbDataTable.Clear()
                    DocumentosCajadbAdapter.Fill(DocumentosCajadbDataTable)
                    DocRows = DocumentosCajadbDataTable.Select("Codigo =" & NroTipoDoc)

                    If DocRows.Length() > 0 Then
                        ' A TipoFactura value that cannot become a Char is ignored, leaving
                        ' letrafactura as initialised.
                        Try
                            letrafactura = DocRows(0)("TipoFactura")
                        Catch
                        End Try
                    Else
                        letrafactura = ""
                    End If


                    e.Graphics.DrawString(letrafactura, fuenteNEgritas, Brushes.Black, mitadceldas - 10, margentop - 15)

                    ' With no matching document-type row, the title falls back to Ticket.
                    If DocRows.Length() > 0 Then
                        STipoDocumento = DocRows(0)("TipoDocumento")
                    Else
                        STipoDocumento = "Ticket"
                    End If
                    ' From here on, mitadceldas is the x of the right-hand column (812 - 260 = 552
                    ' on A4), no longer the centre.
                    mitadceldas = AnchoA4 - 260

                    ' The number is built from the title, the NCF setting, the sale number and the
                    ' client code padded to five digits; client 42 ends in -00042, and non-numeric
                    ' text ends in -00000.
                    e.Graphics.DrawString(STipoDocumento & " N°:" & My.Settings.NCF & "-" & InicioCarga.NroVenta.ToString & "-" & Format(Val(TCodigo.Text), "00000"), fuenteNEgritas, MiBrocha, (mitadceldas), margentop)

                    margentop = margentop + AltoFuente9
                    e.Graphics.DrawString("Caja Nº " & InicioCarga.NroCaja & " Nro. Empleado: " & InicioCarga.NroCodVendedor, MiFuente12n, MiBrocha, (mitadceldas), margentop)
                    margentop = margentop + AltoFuente9

                    ' Date and time come from the clock at print time, so a reprint shows the
                    ' moment of the reprint.
                    e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), MiFuente12n, MiBrocha, (mitadceldas), margentop)
                    margentop = margentop + AltoFuente9
                    e.Graphics.DrawString("Nro CUIT:" & TxtNroCUIT, MiFuente11, Brushes.Black, (mitadceldas), margentop)
                    margentop = margentop + AltoFuente9
                    e.Graphics.DrawString("Ing. Brutos:" & TxtNroIIBB, MiFuente11, Brushes.Black, (mitadceldas), margentop)

                    margentop = margentop + AltoFuente9
                    e.Graphics.DrawString("Cond. IVA:" & TxtCondIVA & " " & TxtDetalleIVA, MiFuente11, Brushes.Black, (mitadceldas), margentop)

                    margentop = margentop + AltoFuente9
                    ' The page and copy numbers come from the counters advanced at the end of this
                    ' method, so they describe the page being drawn.
                    e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, MiFuente11, Brushes.Black, (mitadceldas), margentop)

                    ' The left column holds the current date-time at y 40, then the store name,
                    ' address, postal line, phone and email from y 60 downward.
                    margentop = 40
                    e.Graphics.DrawString(Now, fuenteNEgritas, MiBrocha, 35, margentop)
                    margentop = 60
                    e.Graphics.DrawString(TxtNombre, MiFuente11, Brushes.Black, 35, margentop)

                    margentop = margentop + AltoFuente9
                    e.Graphics.DrawString(TxtDomicilioEmpresa, MiFuente11, Brushes.Black, 35, margentop)
                    margentop = margentop + AltoFuente9
                    e.Graphics.DrawString("(" & TxtCPostalEmpresa & ") " & TxtLocalidadEmpresa & " " & TxtProvinciaEmpresa, MiFuente11, Brushes.Black, 35, margentop)
                    margentop = margentop + AltoFuente9
                    e.Graphics.DrawString("Tél: " & TxtTel, MiFuente11, Brushes.Black, 35, margentop)
                    margentop = margentop + AltoFuente9
                    e.Graphics.DrawString("Email: " & TxtEmail, MiFuente11, Brushes.Black, 35, margentop)

                    'marco 1
                    If Not My.Settings.MatrizPuntosTickets Then
                        ' The frames use fixed coordinates: the header spans 20-170, two client
                        ' boxes span 170-230 and 230-290, and a blue item title band spans
                        ' 290-310. The three footer bands sit at Alto - 70, Alto - 50 and Alto -
                        ' 30.
                        e.Graphics.DrawRectangle(Pens.Black, 20, 20, AnchoA4 - 40, 150)

                        'Cliente
                        e.Graphics.DrawRectangle(Pens.Black, 20, 170, AnchoA4 - 40, 60)
                        'Cliente 2
                        e.Graphics.DrawRectangle(Pens.Black, 20, 230, AnchoA4 - 40, 60)

                        'titulo items
                        e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, AnchoA4 - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, 290, AnchoA4 - 40, 20)

                        e.Graphics.FillRectangle(Brushes.LightBlue, 20, Alto - 70, AnchoA4 - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, Alto - 70, AnchoA4 - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, Alto - 50, AnchoA4 - 40, 20)
                        e.Graphics.DrawRectangle(Pens.Black, 20, Alto - 30, AnchoA4 - 40, 20)
                    End If

                    '------Buscamos Cliente ------

                    Dim DomicilioCliente As String = ""
                    Dim categoria As String = ""
                    Dim CUITCliente As String = ""
                    Dim CondIB As String = ""
                    Dim RazonSocial As String = ""
                    Dim FechaNacCliente As String = ""
                    Dim nrodependencia As String = ""
                    Dim Tipodecliente As String = ""
                    Dim CondicionCliente As String = ""
                    Dim DocumentoCliente As String = ""
                    Dim FichaCliente2 As Boolean = False
                    Dim ContadorLineas As Boolean = False
                    Dim observaciones As String = ""
                    Dim CondIVACliente As String = ""

                    ' The client code typed in TCodigo is stored in InicioCarga.Cliente.
                    ' Non-numeric text gives 0 and skips the client block.
                    InicioCarga.Cliente = Val(TCodigo.Text)


                    If InicioCarga.Cliente > 0 Then
                        ' The store location variables are passed again here, so the Localidad,
                        ' Provincia and related values on the client lines are whatever this call
                        ' leaves in them. The header has already been drawn by this point.
                        BuscarCliente(InicioCarga.Cliente, NombreCliente, DomicilioCliente, TxtLocalidadEmpresa, TxtProvinciaEmpresa, TxtCPostalEmpresa, TxtTel,
                                      categoria, CUITCliente, CondIB, TxtEmail, RazonSocial, FechaNacCliente, nrodependencia, Tipodecliente, CondicionCliente, DocumentoCliente, FichaCliente2, ContadorLineas, observaciones, CondIVACliente, TxtCondVenta)


                        'Cliente
                        margentop = 175
                        e.Graphics.DrawString("Cliente: " & InicioCarga.Cliente & " " & NombreCliente & " Documento: " & DocumentoCliente, MiFuente12n, MiBrocha, 35, margentop)

                        margentop = margentop + AltoFuente9
                        e.Graphics.DrawString(My.Settings.IT & ": " & CUITCliente & "  Cond. " & My.Settings.IVA & ": " & CondIVACliente, MiFuente12n, MiBrocha, 35, margentop)

                        margentop = margentop + AltoFuente9
                        e.Graphics.DrawString("Domicilio: " & DomicilioCliente & "  Localidad: " & TxtLocalidadEmpresa & " Provincia: " & TxtProvinciaEmpresa, MiFuente12n, MiBrocha, 35, margentop)

                        margentop = margentop + AltoFuente9
                        margentop = margentop + AltoFuente9

                        margentop = margentop + AltoFuente9
                    End If

                    e.HasMorePages = False

                    ' The note starts five header-line heights below 175, whatever the client
                    ' block printed. With AltoFuente9 of 14, for example, it lands at 245, inside
                    ' the second client box.
                    margentop = 175 + (5 * AltoFuente9)

                    e.Graphics.DrawString(Nota.Text, MiFuente11, MiBrocha, 40, margentop)

                    e.Graphics.DrawString("www.ventas-pos.example", fuente, MiBrocha, AnchoA4 - 150, Alto - 10)

                    ' Document type 1 gets eight columns, including the IVA rate, IVA amount and
                    ' gross total, all shifted by FilaTabla. Other types get five columns, with
                    ' Codigo and Descripcion at fixed positions.
                    If InicioCarga.TipoDocImpreso = 1 Then
                        margentop = 295
                        e.Graphics.DrawString("Codigo", MiFuente11, MiBrocha, 30, margentop)
                        e.Graphics.DrawString("Descripcion", MiFuente11, MiBrocha, 40 + (FilaTabla / 2), margentop)
                        e.Graphics.DrawString("Cantidad", MiFuente11, MiBrocha, 120 + (FilaTabla), margentop)
                        e.Graphics.DrawString("Precio/U", MiFuente11, MiBrocha, 180 + (FilaTabla), margentop)
                        e.Graphics.DrawString("SubTotal", MiFuente11, MiBrocha, 260 + (FilaTabla), margentop)
                        e.Graphics.DrawString(My.Settings.IVA & "%", MiFuente11, MiBrocha, 360 + (FilaTabla), margentop)
                        e.Graphics.DrawString("Subtotal " & My.Settings.IVA, MiFuente11, MiBrocha, 410 + (FilaTabla), margentop)
                        e.Graphics.DrawString("Total con " & My.Settings.IVA, MiFuente11, MiBrocha, 490 + (FilaTabla), margentop)
                        margentop = margentop + AltoFuente11
                    Else
                        margentop = 295
                        e.Graphics.DrawString("Codigo", MiFuente11, MiBrocha, 30, margentop)
                        e.Graphics.DrawString("Descripcion", MiFuente11, MiBrocha, 160, margentop)
                        e.Graphics.DrawString("Cantidad", MiFuente11, MiBrocha, 320 + (FilaTabla), margentop)
                        e.Graphics.DrawString("Precio/U", MiFuente11, MiBrocha, 390 + (FilaTabla), margentop)
                        e.Graphics.DrawString("SubTotal", MiFuente11, MiBrocha, 470 + (FilaTabla), margentop)
                        margentop = margentop + AltoFuente11
                    End If
                End If


                CajadbDatatable.Clear()
                CajadbAdapter.Fill(CajadbDatatable)

                SubTotalNeto = 0
                Cant = 0
                SubTotalIVA = 0
                EXE = 0

                ' With no current grid row this line throws, and the handler at the end stops the
                ' job with a message.
                NumCli = grdDataGrid.CurrentRow.Cells("Codigo").Value.ToString()
                sFila = "Pago de Cuenta Corriente: "
                Precio = 0
                ImporteABonar = 0
                Iva3 = 0
                TotalX = 0
                TipoDoc = Nothing
                margentop = 315
                ' linea persists between calls. With filas at 1, the body runs once when linea is
                ' 0 and not at all once linea has reached 1.
                For YY = linea To filas - 1

                    ' The sign is always +, so only the adding Case branches below take effect.
                    TipoDoc = Mid("+", 1, 1)
                    NumCli = grdDataGrid.CurrentRow.Cells("Codigo").Value.ToString()
                    sFila = "Pago de Cuenta Corriente:"
                    Cant = 1
                    ' Commas become dots before the invariant-culture conversion to Decimal; empty or
                    ' non-numeric text throws, and the handler below turns that into a message and
                    ' the end of the job.
                    Precio = Decimal.Parse(TextBox1.Text.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                    ' IVA is fixed at 21 percent, and Precio is treated as the gross amount that
                    ' includes it.
                    Iva3 = 21


                    e.HasMorePages = False


                    If InicioCarga.TipoDocImpreso = 1 Then
                        If Not My.Settings.MatrizPuntosTickets Then
                            e.Graphics.DrawRectangle(Pens.Black, 20, margentop, AnchoA4 - 40, Round(CDec(AltoFuente11), 0))
                        End If

                        e.Graphics.DrawString(NumCli, MiFuente9, MiBrocha, 25, margentop) 'Codigo
                        e.Graphics.DrawString(sFila, MiFuente9, MiBrocha, 40 + (FilaTabla / 2), margentop) 'DESCRIPCION 
                        e.Graphics.DrawString(Cant, MiFuente9, MiBrocha, 140 + (FilaTabla), margentop)

                        ' The net unit price backs the tax out of the gross: 121 / (1 + 21 / 100)
                        ' = 100.
                        SubTotalIVA = Precio / (1 + (Iva3 / 100))
                        e.Graphics.DrawString(SubTotalIVA, MiFuente9, MiBrocha, 180 + (FilaTabla), margentop) 'Precio/U


                        'MULTIPLICACION CANT * PU----

                        SubTotalNeto = Cant * SubTotalIVA
                        ' TotalNeto and TotalIVA are held outside the method and accumulate across
                        ' pages. The + and C signs add; - and B subtract.
                        Select Case TipoDoc
                            Case "+"
                                TotalNeto = TotalNeto + SubTotalNeto
                            Case "-"
                                TotalNeto = TotalNeto - SubTotalNeto
                            Case "B"
                                TotalNeto = TotalNeto - SubTotalNeto
                            Case "C" 'se le quita el punteo de iva cuando es C

                                TotalNeto = TotalNeto + SubTotalNeto

                        End Select

                        e.Graphics.DrawString(SubTotalNeto, MiFuente9, MiBrocha, 260 + (FilaTabla), margentop) 'Subtotal
                        e.Graphics.DrawString(Format(Iva3, "00.00").ToString, MiFuente9, MiBrocha, 350 + (FilaTabla), margentop) 'IVA %
                        ' EXE is the IVA share of the line: (121 - 100) * 1 = 21, so the gross
                        ' column shows 121 = 100 + 21.
                        EXE = (Precio - (Precio / (1 + (Iva3 / 100)))) * Cant

                        e.Graphics.DrawString(EXE.ToString, MiFuente9, MiBrocha, 410 + (FilaTabla), margentop) 'IVA $
                        e.Graphics.DrawString(Precio * Cant, MiFuente9, MiBrocha, 490 + (FilaTabla), margentop)
                        ' The sign marker is drawn just left of the gross total column.
                        e.Graphics.DrawString(TipoDoc, MiFuente9, MiBrocha, 480 + (FilaTabla), margentop)
                        Select Case TipoDoc
                            Case "+"
                                TotalIVA = TotalIVA + EXE
                            Case "-"
                                TotalIVA = TotalIVA - EXE
                            Case "B"
                                TotalIVA = TotalIVA - EXE
                            Case "C"
                                TotalIVA = TotalIVA + EXE
                        End Select
                    Else
                        ' Other document types use the same row frame and code column, but prices
                        ' are currency-formatted with InicioCarga.D decimals.
                        If Not My.Settings.MatrizPuntosTickets Then
                            e.Graphics.DrawRectangle(Pens.Black, 20, margentop, AnchoA4 - 40, Round(CDec(AltoFuente11), 0))
                        End If

                        e.Graphics.DrawString(NumCli, MiFuente9, MiBrocha, 25, margentop) 'Codigo
                        e.Graphics.DrawString(sFila.ToString, MiFuente9, MiBrocha, 160, margentop) 'Descripcion
                        e.Graphics.DrawString(Cant, MiFuente9, MiBrocha, 340 + (FilaTabla), margentop) 'Cantidad

                        ' On this path SubTotalIVA is the gross Precio, so the net total shown
                        ' equals the amount paid. EXE still adds the 21 percent share to TotalIVA,
                        ' which is printed only for type 1.
                        If InicioCarga.TipoDocImpreso = 1 Then
                            SubTotalIVA = Precio / (1 + (Iva3 / 100))
                        Else
                            SubTotalIVA = Precio
                        End If

                        e.Graphics.DrawString(Format(SubTotalIVA, "C" & InicioCarga.D), MiFuente9, MiBrocha, 390 + (FilaTabla), margentop) 'Precio/U

                        If InicioCarga.TipoDocImpreso = 9 Then
                            Cant = -Cant
                        End If

                        'MULTIPLICACION CANT * PU----

                        SubTotalNeto = Cant * SubTotalIVA

                        Select Case TipoDoc
                            Case "+"
                                TotalNeto = TotalNeto + SubTotalNeto
                            Case "-"
                                TotalNeto = TotalNeto - SubTotalNeto
                            Case "B"
                                TotalNeto = TotalNeto - SubTotalNeto
                            Case "C" 'se le quita el punteo de iva cuando es C
                                TotalNeto = TotalNeto + SubTotalNeto

                        End Select
                        e.Graphics.DrawString(Format(SubTotalNeto, "C" & InicioCarga.D), MiFuente9, MiBrocha, 470 + (FilaTabla), margentop)
                        EXE = (Precio - (Precio / (1 + (Iva3 / 100)))) * Cant

                        Select Case TipoDoc
                            Case "+"
                                TotalIVA = TotalIVA + EXE
                            Case "-"
                                TotalIVA = TotalIVA - EXE
                            Case "B"
                                TotalIVA = TotalIVA - EXE
                            Case "C"
                                TotalIVA = TotalIVA + EXE
                        End Select

                    End If
                    ' x counts the rows on this page. The page breaks when the next row would
                    ' reach Alto - 75 (1044 on A4) or when x reaches LineasXtick, and linea is
                    ' left at the next row to print.
                    x = x + 1
                    margentop = margentop + AltoFuente11
                    linea = linea + 1
                    If margentop >= (Alto - 75) Or x >= LineasXtick Then
                        imprimirDoc = True 'facturador
                        x = 0
                        e.Graphics.DrawString("Sigue en Pagina " & (nroPagina + 1) & "...", fuenteNEgritas, MiBrocha, AnchoA4 - 160, Alto - 47)

                        Exit For
                    End If

                Next
                ' Totals go on the footer band at Alto - 65, and only after the last row, so a
                ' continuation page carries none.
                margentop = Alto - 65
                If linea >= filas Then

                    e.Graphics.DrawString("Total Neto :" & Format(TotalNeto, "C" & InicioCarga.D), fuenteNEgritas, MiBrocha, 35, margentop)
                    margentop = margentop + (AltoFuente9 + 5)

                    If InicioCarga.TipoDocImpreso = 1 Then
                        e.Graphics.DrawString("Total " & My.Settings.IVA & " :" & Format(TotalIVA, "C" & InicioCarga.D), fuenteNEgritas, MiBrocha, 35, margentop)
                        margentop = margentop + (AltoFuente9 + 5)

                        ' The grand total recombines the parts, e.g. 100 + 21 = 121.
                        e.Graphics.DrawString("Total :" & Format(TotalNeto + TotalIVA, "C" & InicioCarga.D), fuenteNEgritas, MiBrocha, 35, margentop)
                        margentop = margentop + (AltoFuente9 + 5)
                    End If
                    margentop = Alto - 10
                    ' The client code and balance are re-read from the current grid row, replacing
                    ' the value from TCodigo, so the balance line follows the grid selection.
                    InicioCarga.Cliente = grdDataGrid.CurrentRow.Cells("Codigo").Value.ToString()
                    SaldoFinal = grdDataGrid.CurrentRow.Cells("Saldo").Value.ToString()

                    If InicioCarga.Cliente > 0 Then
                        ' Commas in the saldo text become dots for Val, so 1500,50 is read as
                        ' 1500.5 before currency formatting.
                        e.Graphics.DrawString("Su Saldo en Cuenta Corriente N° " & InicioCarga.Cliente & " es: " & Format(Val(SaldoFinal.Replace(",", ".")), "C" & InicioCarga.D), fuenteNEgritas, MiBrocha, 35, margentop)

                    End If
                    ' The red summary always shows one article and the amount typed in TextBox1.
                    e.Graphics.DrawString("Artículos :" & Format(1, "0.#"), fuenteNEgritas, Brushes.Red, AnchoA4 - 270, Alto - 65)

                    e.Graphics.DrawString("Total : $ " & Format(Precio, "C" & InicioCarga.D), fuenteNEgritas, Brushes.Red, AnchoA4 - 155, Alto - 65)
                    NumTicket = InicioCarga.NroVenta
                End If

                ' This is the copy control. After the last row, while copias is below 1, the
                ' counters and totals are reset and another page is requested, so the whole
                ' receipt prints once more as a second copy.
                If linea >= filas And copias < 1 Then
                    copias = copias + 1
                    linea = 0
                    nroPagina = 1
                    TotalNeto = 0
                    TotalIVA = 0
                    e.HasMorePages = True
                Else

                    ' After a page break, another page is requested; it resumes from linea with
                    ' the next page number. Otherwise the job ends and the counters are reset,
                    ' with copias left at 1, so the duplicate branch is not taken again until
                    ' copias drops below 1.
                    If (imprimirDoc) Then
                        e.HasMorePages = True
                        nroPagina = nroPagina + 1

                    Else
                        e.HasMorePages = False
                        linea = 0
                        copias = 1
                        nroPagina = 1

                        TotalNeto = 0
                        TotalIVA = 0
                    End If
                End If

            Catch Excep As Exception
                ' Any failure, such as an amount that cannot be parsed, ends the job and shows the
                ' exception text instead of rethrowing.
                e.HasMorePages = False
                MsgBox(Excep.Message)
            End Try
            ' Image.FromFile keeps the logo file open until the image is disposed. The fonts and
            ' brush are released here on both the normal and the failed path.
            If Not IsNothing(LOGO) Then LOGO.Dispose()
            fuenteNEgritas.Dispose()
            MiBrocha.Dispose()
            fuente.Dispose()
            MiFuente9.Dispose()
            MiFuente11.Dispose()
            MiFuente12n.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Each PrintPage event of ImprimirFacturaA is routed to ImprimeABCX, which decides through
    ''' e.HasMorePages whether the event fires again.
    ''' </summary>
    Private Sub ImprimirFacturaA_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImprimirFacturaA.PrintPage

        ImprimeABCX(e)

    End Sub

End Class
