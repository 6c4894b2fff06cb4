' Prints a stock listing of the rows in DataGrid1, one page per PrintPage call, with a header
' built from the business configuration and, when Proveedor holds a code, that supplier's data.
' The form fields linea (next grid row to print), SubTotal, nroPagina and copias carry state from
' one PrintPage call to the next, so a paginated run and the repeated copy resume where the
' previous page stopped. BuscarConfiguracionComercio and BuscarProveedor each load a whole table
' through InicioCarga.dbConnection, find one row by primary key and return its columns through
' ByRef parameters, plus the matching IVAComprador description. The checkbox handler only resets
' the filter text and the grid selection.
Imports System.Data.OleDb

Partial Public Class ActualizarStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the filter text and returns the grid to its normal highlight colour, then moves focus
    ''' back to Text1 so typing can continue.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Text1.Text = ""
        Me.DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
        Me.DataGrid1.Focus()
        ' The RowCount check keeps an empty grid from throwing when the first cell is selected.
        If Me.DataGrid1.RowCount > 0 Then Me.DataGrid1.Rows(0).Cells(0).Selected = True
        Me.Text1.Focus()
    End Sub

    ''' <summary>
    ''' Inside this handler the local linea is the vertical drawing position in page units, while
    ''' Me.linea is the index of the next grid row to print; the two must not be confused when
    ''' editing.
    ''' </summary>
    Private Sub ImprimirArticulos_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirArticulos.PrintPage
        Dim w As Integer ' ancho de los objetos a imprimir
        Dim al As Integer 'Alto Disponible de la Hoja
        Dim alForm As Integer
        Dim brush As SolidBrush
        Dim drawFormat As StringFormat
        Dim Titulo, Encabezado, Normal, Mensaje, NormalCentrado, FuenteSubtotal As Font
        Dim margenIzquierdo As Single
        Dim nroItem As Integer
        Dim HeightLinea, AltoEncabezado As Single
        Dim margenInferior, lineasporhoja, MAXlineasporhoja, partesHoja As Integer
        Dim FCopiaNombre As String
        Dim linea, cantFilas, CantidadItemsHoja, altoLinea, AltoC As Integer
        Dim hayMaspaginas As Boolean
        Dim tamFuente, anchoValor As Integer
        Dim margenSuperior, f As Single
        'variables- datos comercio
        Dim CodImp, CodigoPostal, situacionIVA, CondIVA, descripcion_dato, mail_dato, DescripcionIVAComer, codLocal, NombreFantasia As String
        Dim TipoFactura As Char
        Dim domicilio_dato, email As String
        Dim TipoDoc As Byte
        Dim enc As String
        Dim img As Image
        Dim Ciudad, direccio_dato, nombre_dato, NroCuit, NumeroCuit, IngBruto, coment_dato, ProvComercio, RazonSocial, contador_dato, NombreComercio, TelefonoComercio, tituloListado As String
        Dim brushLogo As System.Drawing.Brush
        margenSuperior = e.MarginBounds.Top
        margenIzquierdo = e.MarginBounds.Left
        FCopiaNombre = ""
        ' linea is moved to fixed positions several times below, so this starting value from the
        ' margin is used only by the program-name branch.
        linea = e.MarginBounds.Top
        nroItem = 0
        hayMaspaginas = False
        cantFilas = 0
        partesHoja = 1
        CantidadItemsHoja = 0
        tamFuente = CInt(My.MySettings.Default.TamañoFuente.SizeInPoints)
        cantFilas = Me.DataGrid1.RowCount
        margenInferior = 15
        ' Picks how many rows fit on a page and the bottom margin: landscape allows 18 rows,
        ' half-sheet mode allows 9 rows on half the page when the list is short, and everything
        ' else allows 30.
        If My.MySettings.Default.Apaisada Then
            CantidadItemsHoja = 18
            margenInferior = 50
        ElseIf My.MySettings.Default.MediaHoja Then
            ' A larger font shortens the list that counts as short: with a 10 point font, 10 rows
            ' or fewer use half a sheet, and 11 rows fall back to the full page.
            If cantFilas <= 20 - tamFuente Then
                partesHoja = 2
                CantidadItemsHoja = 9
                margenInferior = 15
            Else
                CantidadItemsHoja = 30
                margenInferior = 50
            End If
        Else
            CantidadItemsHoja = 30
            margenInferior = 50
        End If
        ' Example: a page 850 wide gives w = 835 and anchoValor = CInt(417.5) = 418, the
        ' horizontal centre used to place the logo and the document-type box.
        w = e.PageSettings.Bounds.Width - 15
        ' Usable height: a 1100 high page gives 1100 - 50 = 1050, or 1100 / 2 - 15 = 535 when
        ' half-sheet mode splits it in two.
        al = CInt(e.PageSettings.Bounds.Height / partesHoja - margenInferior)
        Mensaje = New Font("arial", 10, FontStyle.Bold)
        brush = New SolidBrush(Color.Black)
        Encabezado = New Font("arial", 7, FontStyle.Regular)
        NormalCentrado = New Font("arial", tamFuente, FontStyle.Regular)
        Titulo = New Font("arial", 9, FontStyle.Bold)
        Normal = New Font("arial", 10, FontStyle.Regular)
        FuenteSubtotal = New Font("arial", 20, FontStyle.Bold)
        altoLinea = Mensaje.GetHeight(e.Graphics)
        AltoC = NormalCentrado.GetHeight(e.Graphics)
        drawFormat = New StringFormat
        HeightLinea = NormalCentrado.GetHeight(e.Graphics)
        AltoEncabezado = Titulo.GetHeight(e.Graphics)
        lineasporhoja = My.MySettings.Default.MC
        alForm = CInt(NormalCentrado.SizeInPoints / 2)
        MAXlineasporhoja = lineasporhoja * alForm
        anchoValor = CInt(w / 2)
        Try
            'realizo el encabezado de la nota
            If nroItem = 0 Then
                img = Nothing
                ' The logo image is drawn only when logo selection is on and ImagenLogo.tmp exists
                ' in the application folder; otherwise the text branch below may draw a text logo.
                If My.MySettings.Default.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString() + "/ImagenLogo.tmp") Then
                    img = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString() + "/ImagenLogo.tmp")
                    If IsNothing(img) = False Then
                        ' The logo box is 300 by 100, starting 150 left of centre so that it sits
                        ' centred on anchoValor.
                        e.Graphics.DrawImage(img, (anchoValor - 150), 50, 300, 100)
                        If My.MySettings.Default.MarcadeAgua Then
                            Dim imageAtributes As New Imaging.ImageAttributes
                            Dim colorMatrix As Imaging.ColorMatrix
                            ' Keeps RGB, halves alpha and adds 0.5 to each colour channel, so the
                            ' watermark prints as a pale, half-transparent copy of the logo.
                            Dim colorMatrixElements()() As Single = {
                               New Single() {1, 0, 0, 0, 0},
                               New Single() {0, 1, 0, 0, 0},
                               New Single() {0, 0, 1, 0, 0},
                               New Single() {0, 0, 0, 0.5F, 0},
                               New Single() {0.5F, 0.5F, 0.5F, 0, 0}}  'Marca de Agua con Logo
                            colorMatrix = New Imaging.ColorMatrix(colorMatrixElements)
                            imageAtributes.SetColorMatrix(colorMatrix, Imaging.ColorMatrixFlag.[Default], Imaging.ColorAdjustType.[Default])
                            Dim wid, heig, ancho As Integer
                            wid = img.Width
                            heig = img.Height
                            ancho = CInt(e.PageBounds.Height / 6)
                            ' The watermark fills the body of the page: it starts at one sixth of
                            ' the page height plus 150, is w - 75 wide, and ends 250 above the
                            ' usable height al.
                            e.Graphics.DrawImage(img, New Rectangle(40, ancho + 150, w - 75, al - ancho - 250), 0, 0, wid, heig, GraphicsUnit.Pixel, imageAtributes)
                        End If
                        ' Disposing the image releases the file that Image.FromFile keeps open, so
                        ' ImagenLogo.tmp can be replaced while the program runs.
                        img.Dispose()
                    End If
                Else
                    If Not My.MySettings.Default.SeleccionLogo Then
                        ' A text logo needs both a non-empty text and a font; without them the
                        ' program name is printed instead and the line position moves down by one
                        ' row height.
                        If My.MySettings.Default.Logo <> "" And IsNothing(My.MySettings.Default.FuenteLogo) = False Then
                            brushLogo = New SolidBrush(My.MySettings.Default.ColorLogoFore)
                            ' The x position is an estimate of centring: half the text length
                            ' times the font size in points, subtracted from the centre.
                            e.Graphics.DrawString(My.MySettings.Default.Logo, My.MySettings.Default.FuenteLogo, brushLogo, anchoValor - (My.MySettings.Default.Logo.Length / 2 * My.MySettings.Default.FuenteLogo.SizeInPoints), 80)
                        Else
                            e.Graphics.DrawString(InicioCarga.NOMBREPrograma, Mensaje, brush, anchoValor - (InicioCarga.NOMBREPrograma.Length / 2 * Mensaje.SizeInPoints), 100)
                            linea = CInt(linea + HeightLinea)
                        End If
                    End If
                End If
                tituloListado = "Listado de Stock"
                ' The title is placed at half the page width minus an estimate of half its width:
                ' 16 characters × 20 × 3 / 8 = 120.
                f = tituloListado.Length * FuenteSubtotal.Size * 3 / 8
                e.Graphics.DrawString(tituloListado, FuenteSubtotal, Brushes.Black, w / 2 - f, 250)
                'buscamos datos del Comercio
                RazonSocial = ""
                NombreFantasia = ""
                Ciudad = ""
                ProvComercio = ""
                CodigoPostal = ""
                TelefonoComercio = ""
                CondIVA = ""
                NumeroCuit = ""
                IngBruto = ""
                email = ""
                NombreComercio = ""
                codLocal = ""
                DescripcionIVAComer = ""
                CodImp = ""
                ' Arguments are matched by position, so the second argument (NombreFantasia)
                ' receives the Direccion column and NombreComercio receives Sucursal; every
                ' argument is cleared first because the method leaves a value unchanged when the
                ' registered business row is not found.
                BuscarConfiguracionComercio(RazonSocial, NombreFantasia, Ciudad, ProvComercio, CodigoPostal, TelefonoComercio, CondIVA, NumeroCuit, IngBruto, email, NombreComercio, codLocal, DescripcionIVAComer, CodImp)
                ' Starting at 40, the first right-hand line lands at 40 + AltoEncabezado; the
                ' document-type letter is drawn 15 above 40, inside the box below.
                linea = 40
                If Not My.MySettings.Default.MatrizPuntosInforme Then
                    ' This 25 by 25 box next to the centre frames the document-type letter;
                    ' dot-matrix report mode leaves out all boxes and rules.
                    e.Graphics.DrawRectangle(Pens.Black, anchoValor - 15, 20, 25, 25)
                End If
                TipoDoc = InicioCarga.TipoDocImpreso
                DocumentosCajadbDataTable2.Clear()
                ' The document table is refilled on each page so that the lookup of TipoDoc below
                ' reads current data.
                DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataTable2)
                DocRows = DocumentosCajadbDataTable2.Select("Codigo =" & TipoDoc)
                TipoFactura = Nothing
                If DocRows.Length > 0 Then
                    Try
                        ' CChar keeps only the first character of TipoFactura; if the read fails,
                        ' the error is ignored and TipoFactura stays Nothing.
                        TipoFactura = CChar(DocRows(0).Item("TipoFactura"))
                    Catch
                    End Try
                Else
                    TipoFactura = Nothing
                End If
                e.Graphics.DrawString(TipoFactura, Mensaje, System.Drawing.Brushes.Black, anchoValor - 10, linea - 15)

                ' The right column starts 260 from the right edge, e.g. 835 - 260 = 575, and holds
                ' the register, date, tax and page lines.
                anchoValor = w - 260
                linea = CInt(linea + AltoEncabezado)
                e.Graphics.DrawString("Caja Nº " & InicioCarga.NroCaja & " Nro. Empleado: " & InicioCarga.NroCodVendedor, Normal, brush, anchoValor, linea)
                linea = CInt(linea + AltoEncabezado)
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), Normal, brush, anchoValor, linea)
                linea = CInt(linea + AltoEncabezado)
                e.Graphics.DrawString("Nro CUIT:" & NumeroCuit, Titulo, Brushes.Black, anchoValor, linea)
                linea = CInt(linea + AltoEncabezado)
                e.Graphics.DrawString("Ing. Brutos:" & IngBruto, Titulo, Brushes.Black, anchoValor, linea)
                linea = CInt(linea + AltoEncabezado)
                e.Graphics.DrawString("Cond. IVA:" & CondIVA & " " & DescripcionIVAComer, Titulo, Brushes.Black, anchoValor, linea)
                linea = CInt(linea + AltoEncabezado)
                ' The page and copy numbers come from the form fields that the end of this handler
                ' updates between calls.
                e.Graphics.DrawString("Página Nro:" & Me.nroPagina & " Copia Nro: " & Me.copias, Titulo, Brushes.Black, anchoValor, linea)
                ' The left column restarts at 60 and holds the business name and address lines,
                ' beside the right column.
                linea = 60
                e.Graphics.DrawString(RazonSocial, Titulo, Brushes.Black, 35, linea)
                linea = CInt(linea + AltoEncabezado)
                e.Graphics.DrawString(NombreFantasia, Titulo, Brushes.Black, 35, linea)
                linea = CInt(linea + AltoEncabezado)
                e.Graphics.DrawString("(" & CodigoPostal & ") " & Ciudad & " " & ProvComercio, Titulo, System.Drawing.Brushes.Black, 35, linea)
                linea = CInt(linea + AltoEncabezado)
                e.Graphics.DrawString("Tél: " & TelefonoComercio, Titulo, Brushes.Black, 35, linea)
                linea = CInt(linea + AltoEncabezado)
                e.Graphics.DrawString("Email: " & email, Titulo, Brushes.Black, 35, linea)

                If Not My.MySettings.Default.MatrizPuntosInforme Then
                    ' Fixed frames: business block 20 to 170, supplier block 170 to 230, title
                    ' block 230 to 290, and a blue column-header band at 290; the three footer
                    ' bands hang from al so that they follow the page or half-page height.
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, w - 40, 150) 'recuadro comercio - proveedor
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, w - 40, 60) 'recuadro 
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, w - 40, 60) 'recuadro 
                    ' Each band is filled before its outline is drawn, so the black border stays
                    ' visible over the fill.
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, w - 40, 20) 'recuadro 
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, w - 40, 20) 'recuadro 
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, al - 70, w - 40, 20) 'recuadro 
                    e.Graphics.DrawRectangle(Pens.Black, 20, al - 70, w - 40, 20) 'recuadro 
                    e.Graphics.DrawRectangle(Pens.Black, 20, al - 50, w - 40, 20) 'recuadro 
                    e.Graphics.DrawRectangle(Pens.Black, 20, al - 30, w - 40, 20) 'recuadro 
                End If
                'datos Proveedor
                nombre_dato = ""
                domicilio_dato = ""
                situacionIVA = ""
                NroCuit = ""
                contador_dato = ""
                enc = ""
                direccio_dato = ""
                coment_dato = ""
                descripcion_dato = ""
                mail_dato = ""

                If Proveedor.Text <> "" Then 'Si tiene código de proveedor. buscamos sus datos
                    ' Ciudad, ProvComercio, TelefonoComercio, email and CodImp still hold the
                    ' business values here and are overwritten with the supplier's. This call must
                    ' stay after the business lines are drawn. The code is read with Val, as the
                    ' filter reads it.
                    BuscarProveedor(CInt(Val(Proveedor.Text)), nombre_dato, domicilio_dato, Ciudad, ProvComercio, TelefonoComercio, situacionIVA, NroCuit, email, contador_dato, enc, direccio_dato, coment_dato, descripcion_dato, CodImp)
                    ' The supplier lines start at 175, inside the second frame, which begins at
                    ' 170.
                    linea = 175
                    e.Graphics.DrawString("Proveedor: " & Proveedor.Text & " " & nombre_dato, Normal, brush, 35, linea)
                    linea = CInt(linea + AltoEncabezado)
                    e.Graphics.DrawString(My.MySettings.Default.IT & ": " & NroCuit & "  Cond. " & My.MySettings.Default.IVA & ": " & CodImp & " " & descripcion_dato, Normal, brush, 35, linea)
                    linea = CInt(linea + AltoEncabezado)
                    e.Graphics.DrawString("Domicilio: " & domicilio_dato & "  Localidad: " & Ciudad & " Provincia: " & ProvComercio, Normal, brush, 35, linea)
                    linea = CInt(linea + AltoEncabezado)
                    linea = CInt(linea + AltoEncabezado)
                    linea = CInt(linea + AltoEncabezado)
                End If

                ' Whatever the supplier block did, linea is set to a fixed value here and then to
                ' the column-header row, so the table always starts at the same height.
                linea = CInt(175 + 5 * AltoEncabezado)

                e.Graphics.DrawString("soporte-ventas.example", Encabezado, brush, w - 150, al - 10)
                anchoValor = 30
                ' anchoValor becomes the table's left offset: columns sit at x = 20, 400, 540, 610
                ' and 690, and the row loop reuses these positions.
                linea = 290
                e.Graphics.DrawString("Descripción", Mensaje, Brushes.Black, -10 + anchoValor, linea)
                e.Graphics.DrawString("código", Mensaje, Brushes.Black, 370 + anchoValor, linea)
                e.Graphics.DrawString("Stock", Mensaje, Brushes.Black, 510 + anchoValor, linea)
                e.Graphics.DrawString("Costo", Mensaje, Brushes.Black, 580 + anchoValor, linea)
                e.Graphics.DrawString("Valorización", Mensaje, Brushes.Black, 660 + anchoValor, linea)
            End If

            linea = 320 ' renglones
            ' Resumes at the grid row saved in Me.linea, so each page continues where the previous
            ' one stopped; with an empty grid the loop does not run and the totals print at once.
            For i As Long = Me.linea To cantFilas - 1
                If Not My.MySettings.Default.MatrizPuntosInforme Then
                    e.Graphics.DrawRectangle(Pens.Black, CSng(20), linea, CSng(w - 40), Math.Round(CDec(HeightLinea), 0))
                End If
                ' Mid cuts the description to 42 characters and the barcode to 15, so that they do
                ' not run into the next column.
                e.Graphics.DrawString(Mid(DataGrid1.Rows(i).Cells("Descripcion").Value.ToString.ToLower, 1, 42), NormalCentrado, System.Drawing.Brushes.Black, -10 + anchoValor, linea)
                e.Graphics.DrawString(Mid(DataGrid1.Rows(i).Cells("codbarras").Value.ToString, 1, 15), NormalCentrado, Brushes.Black, 370 + anchoValor, linea)
                e.Graphics.DrawString(Format(DataGrid1.Rows(i).Cells("Stock").Value, "0.#"), NormalCentrado, Brushes.Black, 510 + anchoValor, linea)
                e.Graphics.DrawString(Format(DataGrid1.Rows(i).Cells("PrecioFactura").Value, "N" & InicioCarga.D), NormalCentrado, System.Drawing.Brushes.Black, 580 + anchoValor, linea)
                e.Graphics.DrawString(Format(DataGrid1.Rows(i).Cells("Valorizacion").Value, "N" & InicioCarga.D), NormalCentrado, System.Drawing.Brushes.Black, 660 + anchoValor, linea)
                ' The total accumulates across pages through the form field and is printed only
                ' after the last row.
                Me.SubTotal += Me.DataGrid1.Rows(i).Cells("Valorizacion").Value
                ' Advancing Me.linea before the page-full check is what lets the next PrintPage
                ' call start at the following row.
                Me.linea += 1
                nroItem = nroItem + 1
                linea = CInt(linea + HeightLinea)
                ' A page ends when the next row would reach 75 above al or the row limit is met,
                ' but only while rows remain; with 30 per page and 45 rows, page 1 prints rows 0
                ' to 29 and page 2 prints rows 30 to 44.
                If (linea >= CInt(al - 75) Or nroItem >= CantidadItemsHoja) And Me.linea < cantFilas Then
                    hayMaspaginas = True
                    nroItem = 0
                    ' The continuation note uses nroPagina + 1 because the page counter is
                    ' advanced only after the loop.
                    e.Graphics.DrawString("Sigue en Pagina " & Me.nroPagina + 1 & "...", Mensaje, brush, w - 160, al - 47)
                    Exit For
                End If
            Next
            ' Totals print only on the page where the last row was printed; if a page fills
            ' exactly on the last row, they still go on that page.
            If Me.linea >= cantFilas Then 'Imprimir res AL FINAL
                e.Graphics.DrawString("Total Valorizado: " & Format(Me.SubTotal, "C" & InicioCarga.D), Mensaje, brush, w - 300, al - 65)
                linea = al - 30
                If Proveedor.Text <> "" Then
                    ' The balance text has commas replaced with periods because Val reads only a
                    ' period as the decimal separator.
                    e.Graphics.DrawString("Su Saldo en la Cuenta Corriente del proveedor " & Proveedor.Text & " es: " & IIf(Proveedor.Text = "", "", Format(Val(SaldoProveedor(CInt(Val(Proveedor.Text))).ToString.Replace(",", ".")), "C" & InicioCarga.D)), Mensaje, brush, w - 500, linea)
                End If
            End If

            ' After the first full pass, with copias below 1, the listing starts again from row 0
            ' with a fresh total and page 1, giving a second copy in the same print job.
            If Me.linea >= cantFilas And Me.copias < 1 Then
                Me.copias += 1
                Me.linea = 0
                Me.SubTotal = 0
                Me.nroPagina = 1
                e.HasMorePages = True
                Exit Sub
            End If
            ' The final branch sets copias to 1, so at the end of a later job the repeat check
            ' above treats the copy as already made.
            If hayMaspaginas Then
                e.HasMorePages = True
                Me.nroPagina += 1
            Else
                e.HasMorePages = False
                Me.linea = 0
                Me.SubTotal = 0
                Me.copias = 1
                Me.nroPagina = 1
            End If
        Catch ex As Exception
            ' On an error the job stops and the row index and total are reset; nroPagina and
            ' copias keep their current values.
            e.HasMorePages = False
            Me.linea = 0
            Me.SubTotal = 0
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub BuscarProveedor(ByVal Codigo As Integer, ByRef Nombre As String, ByRef Domicilio As String, ByRef Localidad As String, _
           ByRef Provincia As String, ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef Email As String, _
           ByRef Saldo As String, ByRef FechaSaldo As String, ByRef NombreContacto As String, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)
        ' The whole Proveedores table is read, then searched in memory by primary key.
        Dim adr As New OleDb.OleDbDataAdapter("Select * from Proveedores order by codigo", InicioCarga.dbConnection)
        Dim dbrow, Row As DataRow
        Dim Ds4 As New DataSet
        Dim dt As New DataTable
        Dim drArray(), drArray2() As DataColumn
        Dim adrIva As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim dt2 As DataTable
        Try
            dt.Clear()
            adr.Fill(dt)
            ' Setting Codigo as the primary key is what makes Rows.Find work; Find returns Nothing
            ' for an unknown code, and then every ByRef argument keeps its value.
            ReDim drArray(1)
            drArray(0) = dt.Columns("Codigo")
            dt.PrimaryKey = drArray
            ' Codigo arrives from Val of the supplier text at the call site, so non-numeric text
            ' becomes 0.
            dbrow = dt.Rows.Find(Codigo)
            If Not dbrow Is Nothing Then
                ' A null column is read as an empty string.
                Nombre = dbrow("Denominacion").ToString
                Domicilio = dbrow("Domicilio").ToString
                Localidad = dbrow("Localidad").ToString
                Provincia = dbrow("Provincia").ToString
                Telefono = dbrow("Telefono").ToString
                CondicionIVA = dbrow("CondIVA").ToString
                NroCUIT = dbrow("NroDeCUIT").ToString
                Saldo = dbrow("Saldo").ToString
                FechaSaldo = dbrow("FechaSaldo").ToString
                NombreContacto = dbrow("NombreContacto").ToString
                Email = dbrow("Email").ToString
                Observaciones = dbrow("Observaciones").ToString
                ' The supplier's CondIVA code is looked up in IVAComprador to fill Descripcion and
                ' CodImp; if it is not found, those two keep what the caller passed.
                adrIva = New OleDb.OleDbDataAdapter("Select * from IVAComprador order by codigo", InicioCarga.dbConnection)
                ds = New DataSet
                dt2 = New DataTable
                dt2.Clear()
                adrIva.Fill(dt2)
                ReDim drArray2(1)
                drArray2(0) = dt2.Columns("Codigo")
                dt2.PrimaryKey = drArray2
                ' Find searches the Codigo key with the string read from CondIVA.
                Row = dt2.Rows.Find(CondicionIVA)
                If Not IsNothing(Row) Then
                    With Row
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = CStr(.Item("CodImp"))
                    End With
                End If
            End If
        Catch ex As Exception
            ' Any failure, including a missing column, shows the message and a supplier-data
            ' notice; the ByRef values already set before the failure stay set.
            MsgBox(ex.Message)
            MsgBox("Error en datos Proveedores")
        End Try
    End Sub

    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, ByRef CodPostal As String, _
ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        ' The business row is found by RazonSocial, using the registered name in
        ' InicioCarga.NOMBRERegistro as the key.
        Dim adr As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", InicioCarga.dbConnection)
        Dim dbrow, Row As DataRow
        Dim Ds4 As New DataSet
        Dim dt As New DataTable
        Dim drArray(), drArray2() As DataColumn
        Dim adrIva As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim dt2 As DataTable
        Try
            dt.Clear()
            adr.Fill(dt)
            ReDim drArray(1)
            drArray(0) = dt.Columns("RazonSocial")
            dt.PrimaryKey = drArray
            ' When no row has that RazonSocial, nothing is filled and the header prints the
            ' caller's cleared values.
            dbrow = dt.Rows.Find(InicioCarga.NOMBRERegistro)
            If Not dbrow Is Nothing Then
                ' Unlike BuscarProveedor, these columns are read with CStr, so a null value raises
                ' an error that is caught below, and the remaining arguments keep their earlier
                ' values.
                Razonsocial = CStr(dbrow("RazonSocial"))
                Direccion = CStr(dbrow("Direccion"))
                Localidad = CStr(dbrow("Localidad"))
                Provincia = CStr(dbrow("Provincia"))
                CodPostal = CStr(dbrow("CodPostal"))
                Telefono = CStr(dbrow("Telefono"))
                CondIVA = CStr(dbrow("CondIVA"))
                NroDeCUIT = CStr(dbrow("NroDeCUIT"))
                NroIngresosBrutos = CStr(dbrow("NroIngresosBrutos"))
                Email = CStr(dbrow("Email"))
                Sucursal = CStr(dbrow("Sucursal"))
                DigitosInicioCodLocal = dbrow("DigitosInicioCodLocal").ToString
                ' Obtengo su descripción
                adrIva = New OleDb.OleDbDataAdapter("Select * from IVAComprador order by Codigo", InicioCarga.dbConnection)
                ds = New DataSet
                dt2 = New DataTable
                dt2.Clear()
                adrIva.Fill(dt2)
                ReDim drArray2(1)
                drArray2(0) = dt2.Columns("Codigo")
                dt2.PrimaryKey = drArray2
                Row = dt2.Rows.Find(CondIVA)
                If Not IsNothing(Row) Then
                    With Row
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = CStr(.Item("CodImp"))
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos de Comercio")
        End Try
    End Sub
End Class
