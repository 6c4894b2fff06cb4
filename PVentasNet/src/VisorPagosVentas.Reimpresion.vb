' Reprints a stored sale from the payments grid. Reimprimir reads the till's printer settings and
' lets the user pick one or all of the document types recorded for the sale. For each chosen
' document it reloads the sale's lines from Historico into HistoricodbDatatable and starts the
' PrintDocument chosen by printer type and document code. The PrintPage handlers draw from that
' table; TicketUSB keeps its place between pages in the form fields linea, copias and nroPagina,
' so these must be 0, 1 and 1 when a job starts. PagoRows, filled before each print, supplies the
' payment lines written at the end of the ticket.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class VisorPagosVentas
    Inherits System.Windows.Forms.Form

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'configuracion para el tiket
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'tabla para imprimir

    Public Sub Reimprimir()
        ' Raised for the whole reprint and lowered after the last document is sent or when the
        ' second Try catches an error.
        ReImprime = True
        If grdDataGridPagos.Rows.Count = 0 Then
            MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim LocalKey As Boolean
        Dim PrimaryKeyColumns(1) As DataColumn
        Try
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
                ' Find only works once the table has a primary key, so NroCaja is made the key
                ' before looking up this till's row.
                PrimaryKeyColumns(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = PrimaryKeyColumns
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                ' If no row matches NroCaja, Impresora and the other settings keep their earlier
                ' values, and so does ImprimeTicket.
                If IsNothing(ConfiguracionCajadbDataRow) Then
                Else
                    ' A DBNull setting becomes 0. Impresora = 0 matches no Case in the printer
                    ' Select below, so nothing would be printed.
                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Impresora")), 0, ConfiguracionCajadbDataRow.Item("Impresora"))
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Modelo")), 0, ConfiguracionCajadbDataRow.Item("Modelo"))
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Puerto")), 0, ConfiguracionCajadbDataRow.Item("Puerto"))
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Velocidad")), 0, ConfiguracionCajadbDataRow.Item("Velocidad"))
                    ImprimeTicket = True
                End If
            End If
        Catch exp As Exception
            MsgBox(exp.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
            ' With ImprimeTicket False the whole second block is skipped, so a failed
            ' configuration read prints nothing.
            ImprimeTicket = False
        End Try
        Try
            If ImprimeTicket Then
                Dim LocalCadena As String
                Dim CadenaDoc As String
                Dim Contador As Integer
                Dim DocCompleto As Boolean

                ' The sale is taken from the grid's current row, not from any multi-row selection.
                Venta.Text = grdDataGridPagos.CurrentRow.Cells("CodVenta").Value

                Me.PagosdbDatatable2.Clear()
                PagosdbAdapter2.Fill(PagosdbDatatable2)

                ' Each matching row is treated as one document of the sale, identified by its
                ' CodTipoFactura.
                PagoRows2 = PagosdbDatatable2.Select("CodVenta =" & Me.Venta.Text)

                Me.DocumentosCajadbDataTable.Clear()
                DocumentosCajadbAdapter.Fill(Me.DocumentosCajadbDataTable)

                LocalCadena = ""
                Dim nroDoc As Integer
                Dim Aux() As String
                ' The menu appears only when the sale has more than one document. With a single
                ' row LocalCadena stays empty, Val("") gives 0, and the loop below prints that one
                ' row.
                If PagoRows2.Length > 1 Then
                    nroDoc = 0
                    CadenaDoc = "0 : Todos   "
                    For nroDoc = 1 To PagoRows2.Length
                        DocRows2 = DocumentosCajadbDataTable.Select("Codigo =" & PagoRows2(nroDoc - 1)("CodTipoFactura"))
                        Aux = New String() {CadenaDoc, nroDoc, " : ", DocRows2(0)("TipoDocumento").ToString, "   "}
                        CadenaDoc = String.Concat(Aux)
                    Next nroDoc
                    LocalCadena = InputBox("Existen" & PagoRows2.Length & " Tipos de documentos en esta Venta elija el que quiere imprimir : " & CadenaDoc, "Documentos", "0")
                    ' InputBox returns an empty string when the user cancels, so Cancel ends the
                    ' reprint without printing.
                    If LocalCadena = "" Then Exit Sub
                End If
                Contador = 0
                DocCompleto = False
                Do
                    ' Only the first character of the answer is read: "12" acts as 1, and a letter
                    ' gives Val 0, which means all documents.
                    If Val(Mid(LocalCadena, 1, 1)) = 0 Then
                        Contador += 1
                        ' With three documents, the passes use rows 0, 1 and 2, and the third pass
                        ' sets DocCompleto to end the loop.
                        If Contador = PagoRows2.Length Then DocCompleto = True

                        DocRows2 = DocumentosCajadbDataTable.Select("Codigo =" & PagoRows2(Contador - 1)("CodTipoFactura"))
                        If PagoRows2.Length > 1 Then MsgBox("Se imprimirá el documento : " & DocRows2(0)("TipoDocumento").ToString)
                        CodTipoFactura = DocRows2(0)("Codigo").ToString
                    Else
                        If Val(Mid(LocalCadena, 1, 1)) > 0 Then
                            ' Choice n picks PagoRows2(n - 1); for example "2" prints the second
                            ' document, in a single pass.
                            DocRows2 = DocumentosCajadbDataTable.Select("Codigo =" & PagoRows2(Val(Mid(LocalCadena, 1, 1)) - 1)("CodTipoFactura"))
                            CodTipoFactura = DocRows2(0)("Codigo").ToString
                        End If
                        DocCompleto = True
                    End If


                    ' Customer and date always come from the first payment row, whichever document
                    ' is being printed.
                    Cliente = PagoRows2(0)("CodCliente")
                    TipoDocImpreso = CodTipoFactura
                    FechaDocumento = PagoRows2(0)("Fecha")

                    ' Uses PagosdbDatatable, which is not refilled here, filtered by sale and
                    ' chosen document. TicketUSB later copies its payment lines from PagoRows.
                    PagoRows = PagosdbDatatable.Select("CodVenta =" & Venta.Text & " And CodTipoFactura=" & CodTipoFactura)
                    ' Clears the three payment slots so amounts from the previous document of the
                    ' same sale don't carry over.
                    For indicePago As Byte = 0 To 2
                        Tpago(indicePago) = 0
                        Pagos(indicePago) = 0
                        Saldos(indicePago) = 0
                    Next
                    ' Cadena holds the extra WHERE condition. TicketUSB reuses Cadena for its text
                    ' lines, so the query must be built before any printing starts.
                    Cadena = " and  Nroventa = " & CLng(Venta.Text) & "  and  TipoFactura = '" & CodTipoFactura & "'"
                    Dim ComandoDireccion As OleDbCommand
                    ' For a credit note only the listed columns are read; otherwise every
                    ' Historico column is loaded.
                    If NotaCredito Then
                        ' Lines are limited to the Fecha1/Hora1 to Fecha2/Hora2 window, written as
                        ' #MM/dd/yyyy HH:mm:ss# literals. If the sale falls outside the window the
                        ' table is empty. NroOrden keeps the original line order.
                        ComandoDireccion = New OleDbCommand("Select NroVenta, Descripcion, unidades, PrecioUnitario, PrecioVenta, CodBarras, CodOperacion, TasaIVA as " & My.MySettings.Default.IVA & " from Historico where (Historico.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (Historico.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena & " order by Fecha Desc, NroVenta Desc , NroOrden", dbConnection)
                    Else
                        ComandoDireccion = New OleDbCommand("Select Historico.*, TasaIVA as " & My.MySettings.Default.IVA & " from Historico where (Historico.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (Historico.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena & " order by Fecha Desc, NroVenta Desc , NroOrden", dbConnection)
                    End If
                    Me.HistoricodbDatatable.Clear()
                    Me.HistoricodbAdapter.SelectCommand = ComandoDireccion
                    ' FillSchema runs before Fill so HistoricodbDataset gets the source column
                    ' types and keys for "Historico".
                    Me.HistoricodbAdapter.FillSchema(Me.HistoricodbDataset, SchemaType.Source, "Historico")
                    Me.HistoricodbAdapter.Fill(Me.HistoricodbDatatable)
                    LocalKey = My.MySettings.Default.Apaisada
                    ' Printer type 1 and type 2 read document codes differently. Type 3 stops the
                    ' reprint, including any documents left in an "all" run. Type 4 sends every
                    ' document to the ticket printer. Any other value prints nothing, but the loop
                    ' still runs.
                    Select Case Impresora
                        Case 1
                            ' For printer type 1, only code 1 goes to ImprimirFacturaA; the other
                            ' three branches all print ImprimirFacturaBCX.
                            Select Case TipoDocImpreso
                                Case 0
                                    ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                    ImprimirFacturaBCX.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirFacturaBCX.Print()
                                Case 1
                                    ImprimirFacturaA.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                    ImprimirFacturaA.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirFacturaA.Print()
                                Case Is > 1
                                    ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                    ImprimirFacturaBCX.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirFacturaBCX.Print()
                                Case Else
                                    ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                    ImprimirFacturaBCX.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirFacturaBCX.Print()
                            End Select
                        Case 2
                            ' Printer type 2 uses its own codes: only 65 goes to ImprimirFacturaA
                            ' and everything else to ImprimirFacturaBCX.
                            Select Case TipoDocImpreso
                                Case 84 'B
                                    ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                    ImprimirFacturaBCX.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirFacturaBCX.Print()
                                Case 65 'A
                                    ImprimirFacturaA.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                    ImprimirFacturaA.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirFacturaA.Print()
                                Case Else
                                    ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.Impresora
                                    ImprimirFacturaBCX.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirFacturaBCX.Print()
                            End Select
                        Case 3
                            MsgBox("Impresora no Disponible")
                            Exit Sub
                        Case 4
                            Select Case TipoDocImpreso
                                Case 0 'Ticket
                                    ' Checked in this order, so PuertoUSB wins over
                                    ' Ticketera/Combinado when both are set. The page handler
                                    ' below checks them in the opposite order.
                                    If My.MySettings.Default.PuertoUSB Then
                                        ImprimirTicket.DefaultPageSettings.Landscape = My.MySettings.Default.Apaisada
                                        ImprimirTicket.PrinterSettings.PrinterName = My.MySettings.Default.ImpresoraTickets
                                        ImprimirTicket.Print()
                                    ElseIf My.MySettings.Default.Ticketera Or My.MySettings.Default.Combinado Then
                                        ' The ticket-printer route always prints in portrait,
                                        ' whatever Apaisada says.
                                        ImprimirTicket.DefaultPageSettings.Landscape = False
                                        ImprimirTicket.PrinterSettings.PrinterName = My.MySettings.Default.TicketeraUSB
                                        ImprimirTicket.Print()
                                    ElseIf My.MySettings.Default.PuertoSerie Then
                                        ' The serial route doesn't go through ImprimirTicket, so
                                        ' TicketUSB isn't used for this document.
                                        ImprimirticketSerie()
                                    End If

                                Case 1
                                    ImprimirFacturaA.PrinterSettings.PrinterName = My.MySettings.Default.ImpresoraTickets
                                    ImprimirFacturaA.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirFacturaA.Print()
                                Case 2, 3, 4
                                    ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.ImpresoraTickets
                                    ImprimirFacturaBCX.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirFacturaBCX.Print()
                                ' Code 5 is the only one routed to ImprimirCotizacion.
                                Case 5
                                    'Cotizacion
                                    ImprimirCotizacion.PrinterSettings.PrinterName = My.MySettings.Default.ImpresoraTickets
                                    ImprimirCotizacion.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirCotizacion.Print()

                                Case Else
                                    ImprimirFacturaBCX.PrinterSettings.PrinterName = My.MySettings.Default.ImpresoraTickets
                                    ImprimirFacturaBCX.DefaultPageSettings.Landscape = LocalKey
                                    ImprimirFacturaBCX.Print()

                            End Select
                    End Select
                Loop Until DocCompleto
            End If
            ' Reached after every chosen document has been sent, or when ImprimeTicket was False.
            ReImprime = False
        Catch ex As Exception
            ReImprime = False
            ' A ticket page that fails while drawing ends here; the next print starts at row 0.
            linea = 0 : copias = 1 : nroPagina = 1

            MsgBox("Error en configuración de impresora")

            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ticketera or Combinado draws the narrow ticket; PuertoUSB alone draws it with the invoice
    ''' layout. With neither set, the page is left blank.
    ''' </summary>
    Private Sub ImprimirTicket_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirTicket.PrintPage
        If My.MySettings.Default.Ticketera Or My.MySettings.Default.Combinado Then
            TicketUSB(e)
        ElseIf My.MySettings.Default.PuertoUSB Then
            ImprimeABCX(e)
        End If
    End Sub
    Public Sub TicketUSB(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Ancho As Single = e.MarginBounds.Left
        'fuente para el cuerpo del ticket
        Dim FontBody As New Font("arial", 8, FontStyle.Regular)
        'fuente para el encabezado
        Dim FontHead As New Font("arial", 8, FontStyle.Bold)
        Dim Cepillo As New SolidBrush(Color.Black)
        'formato del papel
        Dim Formato As New StringFormat
        Formato.Alignment = StringAlignment.Center ' se usa para centrar informacion
        'Cursor, según el alto de la fuente
        Dim CursorY As Single = FontHead.GetHeight(e.Graphics)
        'contadores y acumuladores
        Dim lQuedan As Integer = 5
        Dim lImpresas As Integer = 0
        Dim subTotalGeneral As Decimal
        Dim sigo As Boolean = False
        Dim Imagen As Image
        'esta impresora trabaja con un ancho de papel de 58mm, 378px
        'definiendo un margen izquierdo de 30px, el excedente es de 348 px totales
        'tomando en cuenta lo impreso, la descripcion empieza en 55 lo que deja 
        'un ancho total de 293px para la descripcion

        If linea = 0 Then
            ' And binds tighter than Or, so this reads (SeleccionLogo and the file exists) Or (not
            ' SeleccionLogo and Logo text set). Both forms evaluate every operand.
            If My.MySettings.Default.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString() + "/ImagenLogo.tmp") Or (My.MySettings.Default.SeleccionLogo = False And My.MySettings.Default.Logo <> "") Then
                'Esta parte del codigo, se agrego para que se detecte si existe un logo en disco, si es asi lo imprime
                'sino imprime poteniendo un NOMBREPROGRAMA
                If My.MySettings.Default.SeleccionLogo Then
                    'si hay logo en disco antes del logo
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString() + "/ImagenLogo.tmp") Then
                        ' Image.FromFile keeps the file open until Dispose, which is why the image
                        ' is disposed straight after drawing.
                        Imagen = Image.FromFile(My.Application.Info.DirectoryPath.ToString() + "/ImagenLogo.tmp")
                        Dim posX As Integer = 10
                        Dim posY As Integer = 10

                        ' The logo is stretched to a fixed 155 x 53 box at (10, 10), whatever its
                        ' real size.
                        e.Graphics.DrawImage(Imagen, posX, posY, 155, 53)
                        Imagen.Dispose()
                        ' All three logo branches advance by the same CursorY + 23, so the text
                        ' below starts at the same height.
                        lQuedan += CursorY + 23
                    End If
                Else
                    If Not IsNothing(My.MySettings.Default.Logo) And My.MySettings.Default.Logo <> "" And Not IsNothing(FontHead) Then
                        Dim Logo As New Font(FontHead.Name, 12, FontStyle.Regular)
                        Dim Pincel As Brush = New SolidBrush(My.MySettings.Default.ColorLogoFore)
                        e.Graphics.DrawString(My.MySettings.Default.Logo, Logo, Pincel, 10, 10)
                    End If
                    lQuedan += CursorY + 23
                End If
            Else
                'sino existe en disco, el logo es el nombre del programa
                e.Graphics.DrawString(NOMBREPrograma, FontHead, Cepillo, 10, 10)
                lQuedan += CursorY + 23
            End If
            'esta funcion sirve para imprimir en negrita el termino COPIA
            Cadena = "* Copia Ticket *"
            ' The header is drawn only when linea = 0, i.e. on the first page of each copy.
            e.Graphics.DrawString(Cadena, FontHead, Cepillo, 5, lQuedan)
            lQuedan += CursorY
            ' The second step leaves a blank line under the copy banner.
            lQuedan += CursorY
            ' Shows the current date and time, i.e. when the reprint is made, not the sale's date.
            Cadena = "Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss")
            e.Graphics.DrawString(Cadena, FontHead, Cepillo, 5, lQuedan)
            lQuedan += CursorY
            ' The ticket number is the NCF setting plus NroVenta, e.g. prefix "001" and sale 57
            ' print as "001-57".
            Cadena = "Caja Nº " & NroCaja & " Ticket N°:" & My.MySettings.Default.NCF & "-" & NroVenta.ToString
            e.Graphics.DrawString(Cadena, FontHead, Cepillo, 5, lQuedan)
            lQuedan += CursorY
            'arranco un rectangulo para la descripcion e importe
            e.Graphics.DrawString("Cant.", FontBody, Cepillo, 5, lQuedan)
            ' The price columns start at x = 160 and x = 210, the same positions the line amounts
            ' use below.
            e.Graphics.DrawString("Descrip.", FontBody, Cepillo, 60, lQuedan)
            e.Graphics.DrawString("$ P.uni.", FontBody, Cepillo, 160, lQuedan)
            e.Graphics.DrawString("$ subt.", FontBody, Cepillo, 210, lQuedan)

            lQuedan += CursorY
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'loopea mientras hallan ventas o HAYA LUGAR EN LA HOJA'
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''
            lQuedan += CursorY
        End If

        ' Resumes at linea, so a new page carries on from the first row that didn't fit on the
        ' previous page.
        For registro As Long = linea To HistoricodbDatatable.Rows.Count - 1
            e.HasMorePages = False
            Dim Unidades As Single = CDec(HistoricodbDatatable.Rows(registro)("Unidades").ToString)
            ' Descriptions are lowercased and cut to 25 characters to fit the narrow column.
            Dim Descripcion As String = Mid(HistoricodbDatatable.Rows(registro)("Descripcion").ToString.ToLower, 1, 25)
            Dim PrecioUnitario As Decimal = HistoricodbDatatable.Rows(registro)("PrecioUnitario")
            Dim PrecioVenta As Decimal = HistoricodbDatatable.Rows(registro)("PrecioVenta")
            e.Graphics.DrawString(Unidades, FontBody, Cepillo, 5, lQuedan)
            e.Graphics.DrawString(Descripcion, FontBody, Cepillo, 30, lQuedan)
            ' D sets the decimals; with D = 2 the format is "N2", so 1234.5 prints as 1,234.50.
            e.Graphics.DrawString(Format(PrecioUnitario, "N" & CStr(D)), FontBody, Cepillo, 160, lQuedan)
            e.Graphics.DrawString(Format(PrecioVenta, "N" & CStr(D)), FontBody, Cepillo, 210, lQuedan)

            linea += 1
            lImpresas += 1 'sumo esta transaccion a las impresas
            lQuedan += CursorY
            ' Once the pen reaches the bottom margin, the loop stops and sigo asks for another
            ' page.
            If lQuedan >= e.MarginBounds.Bottom Then
                'si ya no entran mas cabeceras salimos del ciclo
                sigo = True
                Exit For
            End If

        Next
        'imprimo el total
        lQuedan += CursorY
        ' Another copy restarts at row 0 with its header. With Copies = 2, the first pass raises
        ' copias to 2, and the second pass doesn't, so totals appear only after the last copy.
        If linea >= HistoricodbDatatable.Rows.Count And copias < Me.ImprimirTicket.PrinterSettings.Copies Then
            copias += 1 : linea = 0 : sigo = True
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If sigo Then
            'si hay mas paginas que imprimir
            e.HasMorePages = True
            ' Keeps linea where it stopped so the next PrintPage call resumes there.
            nroPagina += 1
        Else
            'si esta es la ultima pagina
            e.HasMorePages = False
            ' Resets linea and copias so the next print job starts clean.
            linea = 0 : copias = 1
            ' subTotalGeneral is local to this PrintPage call, so the last page adds up every row.
            For Each filaTotal As DataRow In HistoricodbDatatable.Rows
                ' Adds up PrecioVenta over every row of the table, not just the rows on this page.
                subTotalGeneral += filaTotal("PrecioVenta")
            Next
            e.Graphics.DrawString("SubTotal : " & Format(subTotalGeneral, "C" & CStr(D)), FontBody, Cepillo, 5, lQuedan)
            lQuedan += CursorY
            If Recargo > 0 Then
                e.Graphics.DrawString("Recargo : " & Format(Recargo, "C" & CStr(D)), FontHead, Cepillo, 5, lQuedan)
                lQuedan += CursorY
            End If
            If Bonificacion > 0 Then
                e.Graphics.DrawString("Bonificacion : " & Format(Bonificacion, "C" & CStr(D)), FontHead, Cepillo, 5, lQuedan)
                lQuedan += CursorY
            End If
            If DevEnv > 0 Then
                e.Graphics.DrawString("Dev.Envases : " & Format(DevEnv, "C" & CStr(D)), FontHead, Cepillo, 5, lQuedan)
                lQuedan += CursorY
            End If
            lQuedan += CursorY
            ' For example, lines summing to 100 with Recargo 10, Bonificacion 5 and DevEnv 0 give
            ' a Total of 105.
            subTotalGeneral += Recargo - Bonificacion - DevEnv
            e.Graphics.DrawString("Total : " & Format(subTotalGeneral, "C" & CStr(D)), FontBody, Cepillo, 5, lQuedan)
            lQuedan += CursorY
            ' Copies each payment of the chosen document into the shared slots by position,
            ' starting from the values cleared in Reimprimir.
            For indice As Integer = 0 To PagoRows.Length - 1
                Tpago(indice) = PagoRows(indice)("CodTipoPago")
                Pagos(indice) = PagoRows(indice)("Pago")
                TpagoCadena(indice) = PagoRows(indice)("TiposDePago").ToString
            Next
            Vuelto = 0
            For indice As Integer = 0 To PagoRows.Length - 1
                Vuelto += PagoRows(indice)("Vuelto")
            Next
            ' Only the first three slots are shown, and only those with a payment type code above
            ' 0.
            For indiceTipo As Byte = 0 To 2
                If Tpago(indiceTipo) > 0 Then
                    ' Payments and change always use "C2", two decimals, whatever D is set to.
                    e.Graphics.DrawString(TpagoCadena(indiceTipo) & " : " & Format(Pagos(indiceTipo), "C2"), FontHead, Cepillo, 5, lQuedan)
                    lQuedan += CursorY
                End If
            Next
            e.Graphics.DrawString("Su Vuelto : " & Format(Vuelto, "C2"), FontHead, Cepillo, 5, lQuedan)
            lQuedan += CursorY

            ' Records the printed ticket number in NumTicket.
            NumTicket = NroVenta
        End If
    End Sub

    Private Sub ImprimirFacturaA_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirFacturaA.PrintPage
        ' Both invoice documents are drawn by the same ImprimeABCX routine. Which document is
        ' printed only decides which printer and page settings apply.
        ImprimeABCX(e)
    End Sub

    Private Sub ImprimirFacturaBCX_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirFacturaBCX.PrintPage
        ImprimeABCX(e)
    End Sub
End Class
