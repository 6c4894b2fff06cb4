' Prints one page of a credit-note reprint through GDI+, and is called once per PrintPage event
' until it clears e.HasMorePages. Each call draws a header with the shop data from
' BuscarConfiguracionComercio. It then draws the document type taken from
' DocumentosCajadbDataTable, the client from BuscarCliente and the column titles, and then prints
' the ticked item rows starting at the form-level counter linea. The form-level fields linea,
' nroPagina, copias, TotalNeto and TotalIVA carry state between calls. The last page of each copy
' adds the totals and payments from PagoRows, and a second copy is started while copias is below
' 1. Every exit path resets these fields, so the next print job starts from the first row.
Partial Public Class VisorDetallesVentas
    Inherits System.Windows.Forms.Form

    Public Sub ImprimeABCXReimpresionNotaDeCredito(e As System.Drawing.Printing.PrintPageEventArgs)
        Dim YPosition As Integer                 'Posicion Vertical Actual que vamos a imprimir
        Dim anchoPagina As Integer
        Dim AltoPagina As Integer
        Dim AltoLinea As Single
        Dim AltoTitulo As Single
        Dim FuenteTitulo As Font
        Dim FuenteDatosVenta As Font
        Dim FuenteDatosClientes As Font
        Dim FuentePie As Font
        Dim FuentedatosCabecera As Font
        Dim Pincel As SolidBrush
        Dim Formato As StringFormat
        Dim MaxLineas As Integer                 'Maximo numero de lineas de una pagina
        Dim TamLote As Integer
        Dim ContadorLotes As Integer             'Contador de lineas que ya se han imprimido en la pagina
        Dim TotalLotes As Integer
        Dim TamañoFuente As Integer
        Dim NumeroTotalDRows As Integer
        Dim HayFoco As Boolean
        Dim DivisorPagina As Integer
        Dim MargenPagina As Integer
        Dim AnchoCentrado As Integer
        Dim imagenlogo As Image
        Dim TipoFactura As Char
        Dim TipoDocumento As String

        Const Fuente As String = "arial"
        Const TamFuentedatosVenta As Single = 10
        Const TamFuentedatosCliente As Single = 9
        Const TamfuentePie As Single = 7

        Dim Nombre As String

        'Pasamos valores a las variables
        'Asignamos el area en la cual vamos a imprimir
        Nombre = ""
        ' The header code below overrides this starting value with fixed coordinates.
        YPosition = e.MarginBounds.Top      'Inicializamos el punto de impresion al margen superior.....
        ' Because this is reset on every call, the ContadorLotes = 0 test further down is true on
        ' every page, so every page gets the full header.
        ContadorLotes = 0                   'Al principio del todo ponemos el Contador de lineas impresas a 0
        HayFoco = False                     'Las veces que estamos preguntando si tiene el foco una grilla, dejamos un sistema para que no pierda
        'La posicion...
        NumeroTotalDRows = 0
        DivisorPagina = 1
        MargenPagina = 15
        MaxLineas = 0
        ' SizeInPoints is a Single, so it is rounded into the Integer. The rounded value feeds the
        ' half-sheet test below.
        TamañoFuente = My.Settings.TamañoFuente.SizeInPoints
        'Calculamos el numero total de Consumos a imprimir......
        If InicioCarga.Presupuesto Or NotaDeCredito Then
            NumeroTotalDRows = HistoricodbDatatable.Rows.Count
        Else
            NumeroTotalDRows = CajaVentas.DataGrid1.RowCount
        End If

        ' Landscape allows 18 rows with a 50 margin. Portrait uses half a sheet only when
        ' MediaHoja is on and the sale fits; otherwise it allows 30 rows on a full A4.
        Select Case My.Settings.Apaisada = True
            Case True
                MaxLineas = 18
                MargenPagina = 50
            Case False

                If My.Settings.MediaHoja = True Then
                    'Vamos a comprobar si cabe toda la venta en media hoja
                    If NumeroTotalDRows <= 20 - TamañoFuente Then
                        DivisorPagina = 2
                        MaxLineas = 9      'Lineas que caben en media hoja
                        MargenPagina = 15
                    Else
                        MaxLineas = 30      'Lineas que caben en una hoja a4 por la cara sin doblar
                        MargenPagina = 50
                    End If
                Else
                    MaxLineas = 30      'Lineas que caben en una hoja a4 por la cara sin doblar
                    MargenPagina = 50
                End If

        End Select

        ' The page width comes from the physical page bounds, not the margins, less 15. All the
        ' boxes below subtract a further 40 from it.
        anchoPagina = e.PageSettings.Bounds.Width - 15
        ' With DivisorPagina = 2 only the top half of the sheet is used. For example, a height of
        ' 1100 gives 1100 / 2 - 15 = 535, and every footer position is measured up from this
        ' value.
        AltoPagina = e.PageSettings.Bounds.Height / DivisorPagina - MargenPagina

        'Creamos los punteros que vamos a utilizar para facilitar la impresion
        FuenteTitulo = New Font(Fuente, 10, FontStyle.Bold)
        Pincel = New SolidBrush(Color.Black)
        FuentePie = New Font(Fuente, TamfuentePie, FontStyle.Regular)
        FuenteDatosVenta = New Font(Fuente, TamañoFuente, FontStyle.Regular)
        FuenteDatosClientes = New Font(Fuente, TamFuentedatosCliente, FontStyle.Bold)
        FuentedatosCabecera = New Font(Fuente, TamFuentedatosVenta, FontStyle.Regular)

        Formato = New StringFormat()

        ' Row height comes from the item font and header line height from the bold 9-point font.
        ' Both are in the units of the page's Graphics.
        AltoLinea = FuenteDatosVenta.GetHeight(e.Graphics)
        AltoTitulo = FuenteDatosClientes.GetHeight(e.Graphics)

        MC = My.Settings.MC
        ' Half the item font size (integer result) times the MC setting gives a horizontal shift
        ' for the quantity and price columns. For example, size 10 gives 5, and with MC = 40 every
        ' such column moves 200 to the right.
        TamLote = FuenteDatosVenta.SizeInPoints / 2
        TotalLotes = TamLote * MC

        ' This is the page centre, used for the logo and the invoice-letter box. It is reused as
        ' the right-hand column's x from the "Para la derecha" line on.
        AnchoCentrado = CInt(anchoPagina / 2)

        Try
            'Empezamos a imprimir.....
            If ContadorLotes = 0 Then
                'Primera Pagina de la venta
                imagenlogo = Nothing

                ' A logo image is used only when the setting is on and the temporary file exists.
                ' Otherwise a text logo or the program name is drawn, but only when SeleccionLogo
                ' is off.
                If My.Settings.SeleccionLogo = True And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    imagenlogo = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")


                    If Not IsNothing(imagenlogo) Then
                        ' The logo is drawn 300 wide by 100 high, centred horizontally, at y = 50.
                        e.Graphics.DrawImage(imagenlogo, (AnchoCentrado - 150), 50, 300, 100)

                        If My.Settings.MarcadeAgua = True Then

                            Dim CMarcadeAgua As New Imaging.ImageAttributes
                            Dim Matriz As Imaging.ColorMatrix

                            ' In this ColorMatrix the alpha row scales opacity by 0.5, and the
                            ' last row adds 0.5 to each of red, green and blue. The watermark is
                            ' therefore a faded, lightened copy of the logo.
                            Dim Puntos()() As Single = {New Single() {1, 0, 0, 0, 0},
                                                        New Single() {0, 1, 0, 0, 0}, New Single() {0, 0, 1, 0, 0},
                                                        New Single() {0, 0, 0, 0.5, 0}, New Single() {0.5, 0.5, 0.5, 0, 0}}

                            Matriz = New Imaging.ColorMatrix(Puntos)

                            CMarcadeAgua.SetColorMatrix(Matriz, Imaging.ColorMatrixFlag.Default, Imaging.ColorAdjustType.Default)

                            Dim AnchoLogo As Integer = imagenlogo.Width
                            Dim AltoLogo As Integer = imagenlogo.Height

                            ' The watermark starts one sixth of the page height plus 150 down. It
                            ' stretches across the body, above the footer area.
                            Dim AltoCabecera As Integer = e.PageBounds.Height / 6

                            ' The source rectangle is the whole image in pixels, so the full logo
                            ' is scaled into the destination rectangle with the faded attributes.
                            e.Graphics.DrawImage(imagenlogo, New Rectangle(35 + 5, AltoCabecera + 150, anchoPagina - 75, AltoPagina - AltoCabecera - 250), 0, 0, AnchoLogo, AltoLogo, GraphicsUnit.Pixel, CMarcadeAgua)
                        End If
                    End If
                Else

                    If (Not My.Settings.SeleccionLogo) Then
                        If (My.Settings.Logo <> "" And Not IsNothing(My.Settings.FuenteLogo)) Then
                            Dim PinceLogo As Brush = New SolidBrush(My.Settings.ColorLogoFore)
                            ' Horizontal centring is approximate: the centre minus half the
                            ' character count times the point size. The text does not move
                            ' YPosition.
                            e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, PinceLogo, (AnchoCentrado - ((My.Settings.Logo.Length / 2) * My.Settings.FuenteLogo.SizeInPoints)), 80)
                        Else
                            ' The fallback title also moves YPosition down a line, but the header
                            ' line below sets it back to 40.
                            e.Graphics.DrawString(NOMBREPrograma, FuenteTitulo, Pincel, (AnchoCentrado - ((NOMBREPrograma.Length / 2) * FuenteTitulo.SizeInPoints)), 100)
                            YPosition += AltoLinea
                        End If
                    End If

                End If
                Dim RazonS As String = ""
                Dim NombreF As String = ""
                Dim Localidad As String = ""
                Dim Provincia As String = ""
                Dim CPostal As String = ""
                Dim Telefono As String = ""
                Dim CondIVA As String = ""
                Dim Nif As String = ""
                Dim IIBB As String = ""
                Dim Email As String = ""
                Dim web As String = ""
                Dim TipoDoc As String = ""
                Dim CondicionFiscal As String = ""
                Dim Domicilio As String = ""

                ' The shop's own fiscal and contact data fill these locals. They are drawn in the
                ' right and left header columns below.
                BuscarConfiguracionComercio(RazonS, NombreF, Localidad, Provincia, CPostal, Telefono, CondIVA, Nif, IIBB, Email, web, TipoDoc, CondicionFiscal, Domicilio)
                YPosition = 40

                ' This small square at the top centre frames the invoice letter drawn a few lines
                ' below at about y = 25.
                If My.Settings.MatrizPuntosTickets = False Then e.Graphics.DrawRectangle(Pens.Black, (AnchoCentrado - 15), 20, 25, 25)

                TipoFactura = ""

                ' The printed document code selects one row from the freshly refilled
                ' DocumentosCajadbDataTable by its Codigo column.
                Dim TipodeDocumento As Byte = TipoDocImpreso

                DocumentosCajadbDataTable.Clear()
                Me.DocumentosCajadbAdapter.Fill(DocumentosCajadbDataTable)
                DocRows = DocumentosCajadbDataTable.Select("Codigo =" & TipodeDocumento)

                If DocRows.Length > 0 Then

                    Try
                        ' A value that cannot become a Char, such as a null cell, falls into the
                        ' Catch and prints no letter.
                        TipoFactura = DocRows(0).Item("TipoFactura")
                    Catch
                        TipoFactura = ""
                    End Try

                Else
                    TipoFactura = ""
                End If

                e.Graphics.DrawString(TipoFactura, FuenteTitulo, Brushes.Black, AnchoCentrado - 10, YPosition - 15)

                If DocRows.Length > 0 Then
                    TipoDocumento = DocRows(0).Item("TipoDocumento")
                Else
                    ' When no document row matches, the header reads "Ticket".
                    TipoDocumento = "Ticket"
                End If

                ' From here on AnchoCentrado is the x of the right-hand header column, 260 in from
                ' the page width.
                AnchoCentrado = anchoPagina - 260    'Para la derecha para el Recibi Nro
                e.Graphics.DrawString(TipoDocumento & " N°:" & My.Settings.NCF & "-" & Venta.Text, FuenteTitulo, Pincel, AnchoCentrado, YPosition)
                'MOVER PUNTERO Al Siguiente renglon
                YPosition += AltoTitulo
                ' This needs at least one payment row. With an empty PagoRows the indexing throws,
                ' and the Catch ends the print job with a message.
                e.Graphics.DrawString("Caja Nº " & PagoRows(0)("NroCaja") & " Nro. Empleado: " & PagoRows(0)("CodVendedor"), FuentedatosCabecera, Pincel, AnchoCentrado, YPosition)
                'MOVER PUNTERO Al Siguiente renglon
                YPosition += AltoTitulo

                e.Graphics.DrawString("Fecha: " & Format(FechaDocumento, "dd/MM/yyyy") & "  Hora: " & Format(FechaDocumento, "HH:mm:ss"), FuentedatosCabecera, Pincel, AnchoCentrado, YPosition)
                'MOVER PUNTERO Al Siguiente renglon
                YPosition += AltoTitulo

                e.Graphics.DrawString("Nro CUIT:" & Nif, FuenteDatosClientes, Brushes.Black, AnchoCentrado, YPosition)
                'MOVER PUNTERO Al Siguiente renglon
                YPosition += AltoTitulo

                e.Graphics.DrawString("Ing. Brutos:" & IIBB, FuenteDatosClientes, Brushes.Black, AnchoCentrado, YPosition)
                'MOVER PUNTERO Al Siguiente renglon
                YPosition += AltoTitulo

                e.Graphics.DrawString("Cond. IVA:" & CondIVA & " " & CondicionFiscal, FuenteDatosClientes, Brushes.Black, AnchoCentrado, YPosition)
                'MOVER PUNTERO Al Siguiente renglon
                YPosition += AltoTitulo

                ' The page and copy numbers come from the form-level counters that are advanced at
                ' the end of this method.
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, FuenteDatosClientes, Brushes.Black, AnchoCentrado, YPosition)

                YPosition = 40

                ' The left column starts again at the top. It shows "COPIA" with the current date
                ' and time, then the shop's name lines and address from y = 60.
                e.Graphics.DrawString("COPIA " & Now, FuenteTitulo, Pincel, 35, YPosition)
                YPosition = 60
                e.Graphics.DrawString(RazonS, FuenteDatosClientes, Brushes.Black, 35, YPosition)
                'MOVER PUNTERO Al Siguiente renglon
                YPosition += AltoTitulo

                e.Graphics.DrawString(NombreF, FuenteDatosClientes, Brushes.Black, 35, YPosition)
                'MOVER PUNTERO Al Siguiente renglon
                YPosition += AltoTitulo
                e.Graphics.DrawString("(" & CPostal & ") " & Localidad & " " & Provincia, FuenteDatosClientes, Brushes.Black, 35, YPosition)

                'MOVER PUNTERO Al Siguiente renglon
                YPosition += AltoTitulo

                e.Graphics.DrawString("Tél: " & Telefono, FuenteDatosClientes, Brushes.Black, 35, YPosition)
                'MOVER PUNTERO Al Siguiente renglon
                YPosition += AltoTitulo

                e.Graphics.DrawString("Email: " & Email, FuenteDatosClientes, Brushes.Black, 35, YPosition)

                If My.Settings.MatrizPuntosTickets = False Then
                    ' The frame is drawn only when printing is not on a dot-matrix ticket printer.
                    ' It has a header box from 20 to 170, two client boxes down to 290, and a
                    ' light-blue column-title band at 290 to 310. It also has three footer bands
                    ' of 20 measured up from AltoPagina.
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, (anchoPagina - 40), 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, (anchoPagina - 40), 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, (anchoPagina - 40), 60)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, (anchoPagina - 40), 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, (anchoPagina - 40), 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, (AltoPagina - 70), (anchoPagina - 40), 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, (AltoPagina - 70), (anchoPagina - 40), 20)

                    e.Graphics.DrawRectangle(Pens.Black, 20, AltoPagina - 50, (anchoPagina - 40), 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, AltoPagina - 30, (anchoPagina - 40), 20)
                End If

                Dim Domicilioc As String = ""
                Dim Fecha_de_alta As String = ""
                Dim cuit As String = ""
                Dim Telefonoc As String = ""
                Dim Emailc As String = ""
                Dim TipoFacturaC As String = ""
                Dim Cond_IVAC As String = ""
                Dim Tramo As String = ""
                Dim Tipo_de_Cliente As String = ""
                Dim NroDocumento As String = ""
                Dim Con_CtaCte As Boolean = False
                Dim Acopio As Boolean = False
                Dim LetraIva As String = ""
                Dim CondIVA_C As String = ""

                ' The client block appears only for a client code above zero. It starts at y =
                ' 175, just inside the first client box.
                If InicioCarga.Cliente > 0 Then
                    'Con el código del cliente, buscamos los datos del Cliente
                    BuscarCliente(InicioCarga.Cliente, Nombre, Domicilioc, Localidad, Provincia, CPostal, Telefono,
                                  Fecha_de_alta, cuit, Telefonoc, Email, Emailc, TipoFacturaC, Cond_IVAC, Tramo,
                                  Tipo_de_Cliente, NroDocumento, Con_CtaCte, Acopio, LetraIva, CondIVA_C, Domicilio)

                    YPosition = 160 + 15

                    e.Graphics.DrawString("Cliente: " & InicioCarga.Cliente & " " & Nombre & " Documento: " & NroDocumento, FuentedatosCabecera, Pincel, 35, YPosition) 'Imprimimos el Nombre de Cliente
                    'MOVER PUNTERO Al Siguiente renglon
                    YPosition += AltoTitulo

                    e.Graphics.DrawString(My.Settings.IT & ": " & cuit & "  Cond. " & My.Settings.IVA & ": " & CondIVA_C, FuentedatosCabecera, Pincel, 35, YPosition)
                    'MOVER PUNTERO Al Siguiente renglon
                    YPosition += AltoTitulo

                    e.Graphics.DrawString("Domicilio: " & Domicilioc & "  Localidad: " & Localidad & " Provincia: " & Provincia, FuentedatosCabecera, Pincel, 35, YPosition)
                    'MOVER PUNTERO Al Siguiente renglon
                    YPosition += AltoTitulo
                    YPosition += AltoTitulo
                    'MOVER PUNTERO Al Siguiente renglon
                    YPosition += AltoTitulo
                End If

                ' The note line is placed at a fixed height of five header lines below 175,
                ' whether or not the client block was printed.
                YPosition = 160 + 15 + 5 * AltoTitulo

                e.Graphics.DrawString("Nota:" & PagoRows(0)("Observaciones"), FuenteDatosClientes, Pincel, 40, YPosition)

                e.Graphics.DrawString("tiendasoft.example", FuentePie, Pincel, anchoPagina - 150, AltoPagina - 10)

                ' Document type 1 gets the detailed layout with net price, IVA rate, IVA amount
                ' and gross total columns. Any other type gets code, description, quantity, unit
                ' price and subtotal. Most column x positions are shifted by TotalLotes.
                If InicioCarga.TipoDocImpreso = 1 Then
                    YPosition = 295

                    e.Graphics.DrawString("Codigo", FuenteDatosClientes, Pincel, 30, YPosition)
                    e.Graphics.DrawString("Descripcion", FuenteDatosClientes, Pincel, 160, YPosition)
                    e.Graphics.DrawString("Cantidad", FuenteDatosClientes, Pincel, 165 + TotalLotes, YPosition)
                    e.Graphics.DrawString("Precio/U", FuenteDatosClientes, Pincel, 190 + TotalLotes, YPosition)
                    e.Graphics.DrawString("SubTotal", FuenteDatosClientes, Pincel, 240 + TotalLotes, YPosition)
                    e.Graphics.DrawString(My.Settings.IVA & "%", FuenteDatosClientes, Pincel, 320 + TotalLotes, YPosition)
                    e.Graphics.DrawString("Subtotal " & My.Settings.IVA, FuenteDatosClientes, Pincel, 380 + TotalLotes, YPosition)
                    e.Graphics.DrawString("Total con " & My.Settings.IVA, FuenteDatosClientes, Pincel, 460 + TotalLotes, YPosition)

                    YPosition += AltoLinea
                Else
                    YPosition = 295

                    e.Graphics.DrawString("Codigo", FuenteDatosClientes, Pincel, 30, YPosition)
                    e.Graphics.DrawString("Descripcion", FuenteDatosClientes, Pincel, 160, YPosition)
                    e.Graphics.DrawString("Cantidad", FuenteDatosClientes, Pincel, TotalLotes + 320, YPosition)
                    e.Graphics.DrawString("Precio/U", FuenteDatosClientes, Pincel, TotalLotes + 390, YPosition)
                    e.Graphics.DrawString("SubTotal", FuenteDatosClientes, Pincel, TotalLotes + 470, YPosition)

                    YPosition += AltoLinea
                End If

            End If
            'Vamos a Imprimir los Datos del Grid y los Pagos......
            CajadbAdapter.Fill(CajadbDatatable)

            Dim PrecioSTotal As Decimal = 0.0
            Dim Cantidad As Decimal = 0.0
            Dim PrecioSIVA As Decimal = 0.0
            Dim PIVAU As Decimal = 0.0
            Dim CodBarras As String = ""
            Dim Descripcion As String = ""
            Dim PrecioU As Decimal = 0.0
            Dim Piva As Decimal = 0.0
            Dim TipoOp As Char = Nothing
            ' Item rows start at 315, just under the light-blue title band that ends at 310.
            YPosition = 315

            ' The loop resumes at linea, the first row not yet handled on an earlier page or copy.
            For I As Long = linea To (NumeroTotalDRows - 1)
                ' Only rows whose first cell is ticked are printed and counted toward
                ' MaxLineas. Every row advances linea.
                If grdDataGridDetalles.Rows(I).Cells("Selección").Value = True Then

                    If InicioCarga.Presupuesto Or NotaDeCredito Then
                        TipoOp = Mid(HistoricodbDatatable.Rows(I)("codoperacion").ToString, 1, 1)
                        CodBarras = HistoricodbDatatable.Rows(I)("CodBarras").ToString()

                        If InicioCarga.TipoDocImpreso = 1 Then
                            ' Descriptions are cut to MC - 15 characters for the detailed layout
                            ' and MC + 10 for the simple one, and are shown in lower case.
                            Descripcion = Mid(HistoricodbDatatable.Rows(I)("Descripcion").ToString.ToLower, 1, MC - 15)
                        Else
                            Descripcion = Mid(HistoricodbDatatable.Rows(I)("Descripcion").ToString.ToLower, 1, MC + 10)
                        End If

                        Cantidad = HistoricodbDatatable.Rows(I)("Unidades").ToString()
                        PrecioU = HistoricodbDatatable.Rows(I)("PrecioUnitario")
                        Piva = HistoricodbDatatable.Rows(I)("IVA")
                    Else
                        TipoOp = Mid(CajaVentas.DataGrid1.Rows(I).Cells("codprecio").Value.ToString(), 1, 1)
                        CodBarras = CajaVentas.DataGrid1.Rows(I).Cells("CodBarras").Value.ToString()

                        If InicioCarga.TipoDocImpreso = 1 Then
                            Descripcion = Mid(CajaVentas.DataGrid1.Rows(I).Cells("Descripcion").Value.ToString.ToLower, 1, MC - 15)
                        Else
                            Descripcion = Mid(CajaVentas.DataGrid1.Rows(I).Cells("Descripcion").Value.ToString.ToLower, 1, MC + 10)
                        End If

                        Cantidad = CajaVentas.DataGrid1.Rows(I).Cells("Cantidad").Value.ToString()
                        PrecioU = CajadbDatatable.Rows(I)("PrecioUnitario")
                        Piva = CajadbDatatable.Rows(I)("IVA")
                    End If

                    ' This is set on each printed row, but its final value is decided after the
                    ' loop.
                    e.HasMorePages = False

                    'dibuja la ventana del renglón
                    If My.Settings.MatrizPuntosTickets = False Then e.Graphics.DrawRectangle(Pens.Black, 20, YPosition, (anchoPagina - 40), Math.Round(CDec(AltoLinea), 0))

                    If InicioCarga.TipoDocImpreso = 1 Then
                        e.Graphics.DrawString(CodBarras, FuenteDatosVenta, Pincel, 25, YPosition)                                 'Imprimimos el Articulo
                        e.Graphics.DrawString(Descripcion, FuenteDatosVenta, Pincel, 40 + (TotalLotes / 2), YPosition)                                 'Imprimimos el Articulo
                        e.Graphics.DrawString(Cantidad, FuenteDatosVenta, Pincel, 140 + TotalLotes, YPosition)                        'Imprimimos la Cantidad
                        ' This backs the IVA out of the unit price. For example, a unit price of
                        ' 121 with 21% IVA gives 121 / 1.21 = 100 net, and a quantity of 2 gives a
                        ' net subtotal of 200.
                        PrecioSIVA = PrecioU / (1 + (Piva / 100))
                        e.Graphics.DrawString(Format(PrecioSIVA, "C" & D), FuenteDatosVenta, Pincel, 180 + TotalLotes, YPosition)     ' Precio sin  IVA
                        PrecioSTotal = Cantidad * PrecioSIVA
                        ' "+" and "C" rows add to the running net total and "-" and "B" rows
                        ' subtract. Any other code prints but leaves the totals unchanged.
                        Select Case TipoOp
                            Case "+"
                                TotalNeto += PrecioSTotal
                            Case "-"
                                TotalNeto -= PrecioSTotal
                            Case "B"
                                TotalNeto -= PrecioSTotal
                            Case "C"
                                TotalNeto += PrecioSTotal
                        End Select

                        e.Graphics.DrawString(Format(PrecioSTotal, "C" & D), FuenteDatosVenta, Pincel, 260 + TotalLotes, YPosition)    'Precio sub total sin IVA
                        e.Graphics.DrawString(Format(Piva, "00.00"), FuenteDatosVenta, Pincel, 350 + TotalLotes, YPosition)   'Imprimimos el IVA

                        ' This is the IVA part of the line. Continuing the example, (121 - 100) *
                        ' 2 = 42 is printed as the IVA subtotal, and 121 * 2 = 242 as the gross
                        ' line total.
                        PIVAU = (PrecioU - PrecioU / (1 + (Piva / 100))) * Cantidad
                        e.Graphics.DrawString(Format(PIVAU, "C" & D), FuenteDatosVenta, Pincel, 410 + TotalLotes, YPosition) 'Pintamos el SubTotal de IVA
                        e.Graphics.DrawString(Format(PrecioU * Cantidad, "C" & D), FuenteDatosVenta, Pincel, 490 + TotalLotes, YPosition)

                        e.Graphics.DrawString(TipoOp, FuenteDatosVenta, Pincel, 480 + TotalLotes, YPosition)

                        Select Case TipoOp

                            Case "+"
                                TotalIVA += PIVAU
                            Case "-"
                                TotalIVA -= PIVAU
                            Case "B"
                                TotalIVA -= PIVAU
                            Case "C"
                                TotalIVA += PIVAU
                        End Select

                        ContadorLotes += 1

                        YPosition += AltoLinea
                    Else
                        e.Graphics.DrawString(CodBarras, FuenteDatosVenta, Pincel, 25, YPosition) 'Imprimimos el Articulo
                        e.Graphics.DrawString(Mid(Descripcion.ToString.ToLower, 1, MC + 200), FuenteDatosVenta, Pincel, 160, YPosition)
                        e.Graphics.DrawString(Cantidad, FuenteDatosVenta, Pincel, TotalLotes + 340, YPosition)                        'Imprimimos la Cantidad

                        If InicioCarga.TipoDocImpreso = 1 Then
                            PrecioSIVA = PrecioU / (1 + (Piva / 100))
                        Else
                            ' Outside type 1 the unit price is printed as given. The net total
                            ' still removes the IVA: a price of 121 at 21% for 2 units prints 242
                            ' and adds 242 - 42 = 200 to TotalNeto.
                            PrecioSIVA = PrecioU
                        End If

                        e.Graphics.DrawString(Format(PrecioSIVA, "0.00"), FuenteDatosVenta, Pincel, 390 + TotalLotes, YPosition)     ' Precio sin  IVA
                        PrecioSTotal = Cantidad * PrecioSIVA
                        PIVAU = (PrecioU - PrecioU / (1 + (Piva / 100))) * Cantidad

                        Select Case TipoOp

                            Case "+"
                                TotalNeto += (PrecioSTotal - PIVAU)
                            Case "-"
                                TotalNeto -= (PrecioSTotal - PIVAU)
                            Case "B"
                                TotalNeto -= (PrecioSTotal - PIVAU)
                            Case "C"
                                TotalNeto += (PrecioSTotal - PIVAU)
                        End Select

                        e.Graphics.DrawString(Format(PrecioSTotal, "0.00"), FuenteDatosVenta, Pincel, 470 + TotalLotes, YPosition)    'Precio sub total sin IVA

                        Select Case TipoOp

                            Case "+"
                                TotalIVA += PIVAU
                            Case "-"
                                TotalIVA -= PIVAU
                            Case "B"
                                TotalIVA -= PIVAU
                            Case "C"
                                TotalIVA += PIVAU
                        End Select

                        ContadorLotes += 1

                        YPosition += AltoLinea
                    End If
                End If
                ' linea advances for every row, ticked or not, so the next page resumes after the
                ' last examined row.
                linea += 1
                ' A page ends when the next row would reach 75 above the page bottom, or the
                ' page's printed-row count hits MaxLineas. A break is taken only while rows
                ' remain, so the last row never causes an empty following page.
                If (YPosition >= (AltoPagina - 75) Or ContadorLotes >= MaxLineas) And linea < NumeroTotalDRows Then
                    ContadorLotes = 0
                    HayFoco = True
                    e.Graphics.DrawString("Sigue en Pagina : " & nroPagina + 1 & " : ", FuenteDatosClientes, Pincel, anchoPagina - 160, AltoPagina - 47)
                    Exit For
                End If

            Next

            ' The totals and payments are printed only on the page where all rows have been
            ' handled.
            YPosition = AltoPagina - 65
            If linea >= NumeroTotalDRows Then

                'Pintamos los pagos...
                e.Graphics.DrawString("Total Neto : " & Format(-TotalNeto, "C" & D), FuenteDatosClientes, Pincel, 35, YPosition)
                YPosition += (AltoTitulo + 5)
                e.Graphics.DrawString("Total " & My.Settings.IVA & " : " & Format(-TotalIVA, "C" & D), FuenteDatosClientes, Pincel, 35, YPosition)
                YPosition += (AltoTitulo + 5)
                e.Graphics.DrawString("Total : " & Format(-(TotalNeto + TotalIVA), "C" & D), FuenteDatosClientes, Pincel, 35, YPosition)
                YPosition += (AltoTitulo + 5)

                For I As Integer = 0 To PagoRows.Length - 1
                    ' Each pass overwrites the form-level fields, so they end up holding the last
                    ' payment row's positive Recargo, Bonificacion and DevEnvases, or 0.
                    Recargo = IIf(PagoRows(I)("Recargo") > 0, PagoRows(I)("Recargo"), 0)
                    Bonificacion = IIf(PagoRows(I)("Bonificacion") > 0, PagoRows(I)("Bonificacion"), 0)
                    DevEnv = IIf(PagoRows(I)("DevEnvases") > 0, PagoRows(I)("DevEnvases"), 0)
                Next

                YPosition = AltoPagina - 65

                ' The payment type codes, amounts and names are copied into the form-level arrays
                ' by position, one slot per payment row.
                For I As Integer = 0 To PagoRows.Length - 1
                    Tpago(I) = PagoRows(I)("CodTipoPago")
                    Pagos(I) = PagoRows(I)("Pago")
                    TpagoCadena(I) = PagoRows(I)("TiposDePago").ToString
                Next

                Vuelto = Nothing

                For I As Integer = 0 To PagoRows.Length - 1
                    Vuelto += PagoRows(I)("Vuelto")
                Next

                ' Only the first three payment slots are considered. A slot is printed only when
                ' its type code is above zero, in a column at x = 340 that starts level with the
                ' totals.
                For x As Byte = 0 To 2
                    If Tpago(x) > 0 Then
                        e.Graphics.DrawString(TpagoCadena(x) & " : " & Format(Pagos(x), "C" & D), FuenteDatosClientes, Pincel, 340, YPosition)
                        YPosition += (AltoTitulo + 5)
                    End If
                Next

                YPosition = AltoPagina - 10
                ' The client's current-account balance is printed only when it is non-zero. Commas
                ' are turned into dots before Val, because Val reads only a dot as the decimal
                ' point.
                If SaldoCliente(InicioCarga.Cliente) <> 0 Then
                    e.Graphics.DrawString("Su Saldo en Cuenta Corriente es : " & Format(Val(SaldoCliente(InicioCarga.Cliente).ToString.Replace(",", ".")), "C" & D), FuenteDatosClientes, Pincel, 35, YPosition)
                End If

                If InicioCarga.Presupuesto Or NotaDeCredito Then
                    ' The article count and sale total from the stored payment row are printed in
                    ' red with their sign flipped. This matches the flipped totals on the left.
                    Dim ConteoArticulos As Single = PagoRows(0)("CantArticulos")
                    e.Graphics.DrawString("Artículos : " & Format(-ConteoArticulos, "0.#"), FuenteDatosClientes, Brushes.Red, (anchoPagina - 270), AltoPagina - 65)

                    e.Graphics.DrawString("Total : " & Format(-PagoRows(0)("TotalVenta"), "C" & D), FuenteDatosClientes, Brushes.Red, (anchoPagina - 155), AltoPagina - 65)
                Else

                    ' For a live sale the red count and total are taken as text straight from the
                    ' sales screen's counters.
                    e.Graphics.DrawString(CajaVentas.ContadorArticulos.Texto.ToString, FuenteDatosClientes, Brushes.Red, (anchoPagina - 270), AltoPagina - 65)
                    e.Graphics.DrawString(CajaVentas.Totalizador.Texto.ToString, FuenteDatosClientes, Brushes.Red, (anchoPagina - 155), AltoPagina - 65)
                    NumTicket = NroVenta
                End If

            End If
            ' After the last row of the first copy, the counters and totals are reset and another
            ' page is requested, so the whole document prints again as the next copy.
            If linea >= NumeroTotalDRows And copias < 1 Then
                copias = copias + 1
                linea = 0
                nroPagina = 1
                TotalNeto = Nothing
                TotalIVA = Nothing
                e.HasMorePages = True
                Return
            End If

            'Y hay mas lineas, pero hay foco........
            If HayFoco Then
                e.HasMorePages = True
                nroPagina = nroPagina + 1
                Return
            Else
                ' The job is finished. The counters are reset so the next print job starts from
                ' row 0, page 1.
                e.HasMorePages = False
                linea = 0
                copias = 1
                nroPagina = 1
                TotalNeto = Nothing
                TotalIVA = Nothing
            End If

        Catch ex As Exception
            ' Any error ends the job and resets the same shared counters as a normal finish, so
            ' the next print does not resume mid-document.
            e.HasMorePages = False
            linea = 0
            copias = 1
            nroPagina = 1
            TotalNeto = Nothing
            TotalIVA = Nothing
            MsgBox(ex.Message)
        Finally
            ' Image.FromFile keeps the file open until the image is disposed. All GDI+ objects
            ' created in this call are released here on every exit path.
            If imagenlogo IsNot Nothing Then imagenlogo.Dispose()
            FuenteTitulo.Dispose()
            FuentePie.Dispose()
            FuenteDatosVenta.Dispose()
            FuenteDatosClientes.Dispose()
            FuentedatosCabecera.Dispose()
            Pincel.Dispose()
            Formato.Dispose()
        End Try
    End Sub

End Class
