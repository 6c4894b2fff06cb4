' Prints a stock balance listing of the rows in DataGrid1, one page per PrintPage event raised by
' ImprimirArticulos. Each call redraws the page header: shop data from
' BuscarConfiguracionComercio, a letter from the Documentos table, and, when a supplier code is
' typed, supplier data from BuscarProveedor. It then prints grid rows from the class field linea
' until the page or line limit is reached. linea, nroPagina, copias and SubTotal hold state
' between PrintPage calls and are reset when the listing ends or fails. Both lookup methods load a
' whole table, key it and return values through ByRef parameters, which stay unchanged when no row
' matches.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.Odbc

Partial Public Class BalanceDeStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields persist between PrintPage calls, so one print job can span several pages. linea
    ''' is the index of the next grid row to print. nroPagina and copias are shown in the header.
    ''' All of them are reset when the job finishes or an exception is caught.
    ''' </summary>
    Dim copias As Integer = 1, linea, nroPagina As Integer
    ''' <summary>
    ''' This adapter is refilled on every page so the document type letter is read fresh. It uses
    ''' the shared dbConnection.
    ''' </summary>
    Private ReadOnly DocumentosCajadbAdapter2 As New System.Data.OleDb.OleDbDataAdapter("select * from Documentos", dbConnection)
    Private ReadOnly DocumentosCajadbDataTable2 As New System.Data.DataTable
    Private DocRows As System.Data.DataRow()
    ''' <summary>
    ''' This is the running sum of the Resto column across every page of the job. It is printed as
    ''' the total on the last page and cleared at the end.
    ''' </summary>
    Private SubTotal As Decimal

    ''' <summary>
    ''' Draws one page: the header block, then grid rows from linea onward. It sets e.HasMorePages
    ''' to ask the print system for another call.
    ''' </summary>
    Private Sub ImprimirArticulos_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirArticulos.PrintPage
        Dim iLinef As Single = e.MarginBounds.Top
        Dim ancho As Single = e.MarginBounds.Left
        Dim iAns, iAlt, DistanciaLogodelBorde As Integer
        Dim cant As Long
        Dim Titulo As String = ""
        Dim Alt As Integer = e.MarginBounds.Top
        ' This counter is local and starts at zero on each call, so the header block below runs on
        ' every page, not only the first.
        Dim CantDeLineasEnLaHoja As Integer = 0
        Dim FinDePagina As Boolean = False
        Dim longi As Integer = 0
        Dim Escala As Integer = 1
        Dim iUltimaLinea As Integer = 0
        Dim tamañoFuente As Integer
        ' The Single point size is stored in an Integer, so it is rounded. For example, 10.5
        ' becomes 10, because VB rounds halves to even.
        tamañoFuente = My.Settings.TamañoFuente.SizeInPoints
        longi = DataGrid1.RowCount
        Dim Margen As Integer = 15
        ' Picks the row limit per page and the bottom margin. Landscape allows 18 rows. A half
        ' sheet with few rows is drawn at half height.
        If My.Settings.Apaisada Then
            iUltimaLinea = 18
            Margen = 50
        ElseIf My.Settings.MediaHoja Then
            ' A half sheet is only used when the row count fits under 20 minus the font size. For
            ' example, with a 10 pt font, 10 rows or fewer give Escala 2 and a 9-row limit. 11 or
            ' more rows fall back to a full page with 30 rows.
            If longi <= 20 - tamañoFuente Then
                Escala = 2
                iUltimaLinea = 9
                Margen = 15
            Else
                iUltimaLinea = 30
                Margen = 50
            End If
        Else
            iUltimaLinea = 30
            Margen = 50
        End If
        iAns = e.PageSettings.Bounds.Width - 15
        ' This is the usable bottom edge in page units. For example, a page 1100 high with Escala
        ' 2 and Margen 15 gives 1100/2 - 15 = 535. Without halving and with Margen 50, it gives
        ' 1050. The footer boxes, the page break test and the totals are all placed relative to
        ' this value.
        iAlt = e.PageSettings.Bounds.Height / Escala - Margen
        Dim Fuente12B As Font = New Font("arial", 10, FontStyle.Bold)
        Dim BrochaNegra As New SolidBrush(Color.Black)
        Dim Fuente7 As Font = New Font("arial", 7, FontStyle.Regular)
        Dim FuenteGde As Font = New Font("arial", tamañoFuente, FontStyle.Regular)
        Dim FuenteDescripciones As Font = New Font("arial", 9, FontStyle.Bold)
        Dim FuenteGdeMenor As Font = New Font("arial", 10, FontStyle.Regular)
        Dim Fuente20B As Font = New Font("arial", 20, FontStyle.Bold)
        Dim AnchoTextoTitulo As Integer = Fuente12B.GetHeight(e.Graphics)
        Dim AltoLineaGde As Integer = FuenteGde.GetHeight(e.Graphics)
        Dim FormatoCentrado As New StringFormat
        Dim AnchoTexto As Single = FuenteGde.GetHeight(e.Graphics)
        Dim AnchoDescripciones As Single = FuenteDescripciones.GetHeight(e.Graphics)
        Dim ValorMC As Integer = My.Settings.MC
        Dim Espaciado As Integer = FuenteGde.SizeInPoints / 2
        Dim Sangria As Integer = ValorMC * Espaciado
        ' Half the page width is used as the horizontal center for the logo and the document
        ' letter box. The same variable is later reused as the left x of other columns.
        DistanciaLogodelBorde = iAns / 2
        Try
            '****************************************************
            If CantDeLineasEnLaHoja = 0 Then
                Dim ImagenLogo As Image = Nothing
                ' The logo image is read from the application folder on every page and disposed
                ' after drawing. If the setting is on but the file is missing, neither the image
                ' nor the text logo is drawn.
                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    ImagenLogo = Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(ImagenLogo) Then

                        ' Draws the logo in a 300 by 100 box centered on the page (center - 150)
                        ' at the top.
                        e.Graphics.DrawImage(ImagenLogo, DistanciaLogodelBorde - 150, 50, 300, 100)
                        If My.Settings.MarcadeAgua Then
                            Dim atributosdeImagen As New System.Drawing.Imaging.ImageAttributes()
                            Dim matrizColor As System.Drawing.Imaging.ColorMatrix
                            Dim elementosMatriz(4)() As Single
                            elementosMatriz(0) = New Single() {1, 0, 0, 0, 0}
                            elementosMatriz(1) = New Single() {0, 1, 0, 0, 0}
                            elementosMatriz(2) = New Single() {0, 0, 1, 0, 0}
                            ' In this color matrix, the alpha row scales opacity by 0.5 and the
                            ' last row adds 0.5 to red, green and blue. The logo is redrawn faded
                            ' and lightened as a watermark behind the listing area.
                            elementosMatriz(3) = New Single() {0, 0, 0, 0.5F, 0}
                            elementosMatriz(4) = New Single() {0.5F, 0.5F, 0.5F, 0, 0}
                            matrizColor = New System.Drawing.Imaging.ColorMatrix(elementosMatriz)
                            atributosdeImagen.SetColorMatrix(matrizColor, Drawing.Imaging.ColorMatrixFlag.Default, Drawing.Imaging.ColorAdjustType.Default)
                            Dim binAncho As Integer = ImagenLogo.Width
                            Dim binAlto As Integer = ImagenLogo.Height
                            Dim iAltoUsable As Integer = e.PageBounds.Height / 6
                            ' The watermark is stretched over the body area, from below a sixth of
                            ' the page height down to 250 units above the usable bottom.
                            e.Graphics.DrawImage(ImagenLogo, New Rectangle(40, iAltoUsable + 150, iAns - 75, iAlt - iAltoUsable - 250), 0, 0, binAncho, binAlto, GraphicsUnit.Pixel, atributosdeImagen)
                        End If
                        ImagenLogo.Dispose()
                    End If
                ElseIf Not My.Settings.SeleccionLogo Then
                    If Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then

                        Dim BrochaColor As Brush = New SolidBrush(My.Settings.ColorLogoFore)
                        ' The text is roughly centered by shifting left half its length times the
                        ' point size. For example, 10 characters at 16 pt start 80 units left of
                        ' center.
                        e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, BrochaColor, DistanciaLogodelBorde - My.Settings.Logo.Length / 2 * My.Settings.FuenteLogo.SizeInPoints, 80)
                    Else
                        e.Graphics.DrawString(NOMBREPrograma, Fuente12B, BrochaNegra, _
                                              DistanciaLogodelBorde - (NOMBREPrograma.Length / 2) * Fuente12B.SizeInPoints, 100)
                        Alt = Alt + AnchoTexto
                    End If
                End If
                e.Graphics.DrawString("Balance de Stock", Fuente20B, Brushes.Black, iAns / 2 - 120, 250)
                Dim calle As String = ""
                Dim Localidad As String = ""
                Dim Provincia As String = ""
                Dim Pais As String = ""
                Dim Telefono As String = ""
                Dim Email As String = ""
                Dim CondIVA As String = ""
                Dim CUIT As String = ""
                Dim IngBrutos As String = ""
                Dim lema As String = ""
                Dim CodigoPostal As String = ""
                Dim Nombre As String = ""
                Dim Descripcion As String = ""
                Dim CodImp As String = ""
                ' Fills the blank locals with shop data. The argument order maps lema to Sucursal
                ' and Pais to DigitosInicioCodLocal. If no shop row is found, all of them stay
                ' empty.
                BuscarConfiguracionComercio(Nombre, calle, Localidad, Provincia, CodigoPostal, Telefono, CondIVA, CUIT, IngBrutos, Email, lema, Pais, Descripcion, CodImp)
                Alt = 40
                If My.Settings.MatrizPuntosInforme = False Then
                    e.Graphics.DrawRectangle(Pens.Black, DistanciaLogodelBorde - 15, 20, 25, 25)
                End If
                Dim tipoDoc As Byte
                tipoDoc = TipoDocImpreso

                DocumentosCajadbDataTable2.Clear()
                DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataTable2)
                ' Builds a filter such as "Codigo =3" from TipoDocImpreso and keeps only the first
                ' match. A missing or unreadable TipoFactura leaves the letter empty.
                DocRows = DocumentosCajadbDataTable2.Select("Codigo =" & tipoDoc)
                Dim TipoFactura As Char = Nothing
                If DocRows.Length > 0 Then
                    Try
                        TipoFactura = DocRows(0)("TipoFactura")
                    Catch
                    End Try
                Else
                    TipoFactura = Nothing
                End If
                ' Draws the letter inside the small square drawn at the page center.
                e.Graphics.DrawString(TipoFactura, Fuente12B, Brushes.Black, DistanciaLogodelBorde - 10, Alt - 15)
                ' Moves the x origin to a right column 260 units from the page edge for the cash
                ' register, date and tax lines.
                DistanciaLogodelBorde = iAns - 260
                Alt = Alt + AnchoDescripciones
                e.Graphics.DrawString("Caja Nº " & NroCaja & " Nro. Empleado: " & NroCodVendedor, FuenteGdeMenor, BrochaNegra, DistanciaLogodelBorde, Alt)
                Alt = Alt + AnchoDescripciones
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), FuenteGdeMenor, BrochaNegra, DistanciaLogodelBorde, Alt)
                Alt = Alt + AnchoDescripciones
                e.Graphics.DrawString("Nro CUIT:" & CUIT, FuenteDescripciones, Brushes.Black, DistanciaLogodelBorde, Alt)
                Alt = Alt + AnchoDescripciones
                e.Graphics.DrawString("Ing. Brutos:" & IngBrutos, FuenteDescripciones, Brushes.Black, DistanciaLogodelBorde, Alt)
                Alt = Alt + AnchoDescripciones
                e.Graphics.DrawString("Cond. IVA:" & CondIVA & " " & Descripcion, FuenteDescripciones, Brushes.Black, DistanciaLogodelBorde, Alt)
                Alt = Alt + AnchoDescripciones
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, FuenteDescripciones, Brushes.Black, DistanciaLogodelBorde, Alt)
                ' Alt is reset so the shop's name and address form a left column beside the right
                ' one.
                Alt = 60
                e.Graphics.DrawString(Nombre, FuenteDescripciones, Brushes.Black, 35, Alt)
                Alt = Alt + AnchoDescripciones
                e.Graphics.DrawString(calle, FuenteDescripciones, Brushes.Black, 35, Alt)
                Alt = Alt + AnchoDescripciones
                e.Graphics.DrawString("(" & CodigoPostal & ") " & Localidad & " " & Provincia, FuenteDescripciones, Brushes.Black, 35, Alt)
                Alt = Alt + AnchoDescripciones
                e.Graphics.DrawString("Tél: " & Telefono, FuenteDescripciones, Brushes.Black, 35, Alt)
                Alt = Alt + AnchoDescripciones
                e.Graphics.DrawString("Email: " & Email, FuenteDescripciones, Brushes.Black, 35, Alt)
                If My.Settings.MatrizPuntosInforme = False Then
                    ' These boxes outline the header, supplier and column title bands, plus three
                    ' footer bands tied to iAlt. They are skipped for dot-matrix output.
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, iAns - 40, 150)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, iAns - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, iAns - 40, 60)

                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, iAns - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, iAns - 40, 20)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, iAlt - 70, iAns - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, iAlt - 70, iAns - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, iAlt - 50, iAns - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, iAlt - 30, iAns - 40, 20)
                End If
                Dim RazonSoc As String = ""
                Dim Dom As String = ""
                Dim coI As String = ""
                Dim nrI As String = ""
                Dim SaldoProv As String = ""
                Dim FechaSal As String = ""
                Dim Contacto As String = ""
                Dim obs As String = ""
                Dim DesC As String = ""
                Dim codI As String = ""
                If Not Proveedor.Text = "" Then
                    ' This overwrites Localidad, Provincia, Telefono, Email and CodImp with the
                    ' supplier's values. The shop's values are already drawn above, so that block
                    ' must stay before this call. The code is read with Val, as the filter reads
                    ' it.
                    BuscarProveedor(CInt(Val(Proveedor.Text)), RazonSoc, Dom, Localidad, Provincia, Telefono, coI, nrI, Email, SaldoProv, FechaSal, Contacto, obs, DesC, CodImp)
                    Alt = 175
                    e.Graphics.DrawString("Proveedor: " & Proveedor.Text & " " & RazonSoc, FuenteGdeMenor, BrochaNegra, 35, Alt)
                    Alt = Alt + AnchoDescripciones
                    e.Graphics.DrawString(My.Settings.IT & ": " & nrI & "  Cond. " & My.Settings.IVA & ": " & CodImp & " " & DesC, FuenteGdeMenor, BrochaNegra, 35, Alt)
                    Alt = Alt + AnchoDescripciones
                    e.Graphics.DrawString("Domicilio: " & Dom & "  Localidad: " & Localidad & " Provincia: " & Provincia, FuenteGdeMenor, BrochaNegra, 35, Alt)
                    Alt = Alt + AnchoDescripciones
                    Alt = Alt + AnchoDescripciones
                    Alt = Alt + AnchoDescripciones
                End If

                ' The row area position is reset here whether or not the supplier block was drawn.
                Alt = 175 + 5 * AnchoDescripciones
                e.Graphics.DrawString("www.tienda.example", Fuente7, BrochaNegra, iAns - 150, iAlt - 10)

                ' Column x positions are fixed offsets from this origin. The header titles and the
                ' row cells below must use the same offsets to line up.
                DistanciaLogodelBorde = 30 'separacion entre la hoja
                Alt = 290
                e.Graphics.DrawString("Descripción", Fuente12B, Brushes.Black, -10 + DistanciaLogodelBorde, Alt)
                e.Graphics.DrawString("código", Fuente12B, Brushes.Black, 370 + DistanciaLogodelBorde, Alt)
                e.Graphics.DrawString("Stock", Fuente12B, Brushes.Black, 510 + DistanciaLogodelBorde, Alt)
                e.Graphics.DrawString("Compras", Fuente12B, Brushes.Black, 580 + DistanciaLogodelBorde, Alt)
                e.Graphics.DrawString("Ventas", Fuente12B, Brushes.Black, 650 + DistanciaLogodelBorde, Alt)
                e.Graphics.DrawString("Resto", Fuente12B, Brushes.Black, 720 + DistanciaLogodelBorde, Alt)
            End If
            '****************************************************
            Alt = 320
            ' Printing resumes at linea, so each page continues where the previous one stopped.
            For cant = linea To longi - 1
                If My.Settings.MatrizPuntosInforme = False Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, Alt, iAns - 40, Math.Round(CDec(AnchoTexto), 0))
                End If

                ' The description is lowercased and cut to 42 characters so it does not run into
                ' the code column at x 400.
                e.Graphics.DrawString(Mid(DataGrid1.Rows(cant).Cells("Descripcion").Value.ToString.ToLower, 1, 42), FuenteGde, Brushes.Black, -10 + DistanciaLogodelBorde, Alt)
                e.Graphics.DrawString(Mid(DataGrid1.Rows(cant).Cells("codbarras").Value.ToString, 1, 15), FuenteGde, Brushes.Black, 370 + DistanciaLogodelBorde, Alt)
                ' The "0.#" format keeps at most one decimal. For example, 12.34 prints as 12.3.
                e.Graphics.DrawString(Format(DataGrid1.Rows(cant).Cells("Stock").Value, "0.#"), FuenteGde, Brushes.Black, 510 + DistanciaLogodelBorde, Alt)
                e.Graphics.DrawString(Format(DataGrid1.Rows(cant).Cells("Compras").Value, "0.#"), FuenteGde, Brushes.Black, 580 + DistanciaLogodelBorde, Alt)
                e.Graphics.DrawString(Format(DataGrid1.Rows(cant).Cells("Ventas").Value, "0.#"), FuenteGde, Brushes.Black, 650 + DistanciaLogodelBorde, Alt)
                e.Graphics.DrawString(Format(DataGrid1.Rows(cant).Cells("Resto").Value, "0.#"), FuenteGde, Brushes.Black, 720 + DistanciaLogodelBorde, Alt)
                ' The cell value is added by late binding, so a non-numeric Resto raises an
                ' exception. The Catch below then ends the job and resets the state.
                SubTotal = SubTotal + DataGrid1.Rows(cant).Cells("Resto").Value
                linea = linea + 1
                CantDeLineasEnLaHoja = CantDeLineasEnLaHoja + 1
                Alt = Alt + AnchoTexto

                ' The page breaks when the next row would pass 75 units above iAlt or the row
                ' limit is reached, but only if rows remain. For example, 45 rows with a limit of
                ' 30 print rows 0 to 29 on the first page and 30 to 44 on the second.
                If (Alt >= iAlt - 75 Or CantDeLineasEnLaHoja >= iUltimaLinea) And linea < longi Then
                    FinDePagina = True
                    CantDeLineasEnLaHoja = 0
                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina + 1 & "...", Fuente12B, BrochaNegra, iAns - 160, iAlt - 47)
                    Exit For
                End If
            Next
            ' The total and the supplier balance are drawn only on the page that prints the final
            ' row.
            If linea >= longi Then 'si ya mostro todos los elementos
                e.Graphics.DrawString("Total Stock Calculado: " & Format(SubTotal, "0.#"), Fuente12B, BrochaNegra, iAns - 300, iAlt - 65)
                Alt = iAlt - 30
                If Not Proveedor.Text = "" Then
                    ' The balance is turned into a string, and commas become dots so that Val,
                    ' which only reads a dot as the decimal separator, parses it. For example,
                    ' "1234,5" gives 1234.5 before currency formatting.
                    e.Graphics.DrawString("Su Saldo en la Cuenta Corriente del proveedor " & Proveedor.Text & " es: " & IIf(Proveedor.Text = "", "", Format(Val(SaldoProveedor(CInt(Val(Proveedor.Text))).ToString.Replace(",", ".")), "C" & D)), Fuente12B, BrochaNegra, iAns - 500, Alt)
                End If
            End If
            '****************************** Parametros de Retorno **********************
            If linea >= longi And copias < 1 Then
                copias += 1
                linea = 0
                nroPagina = 1
                SubTotal = 0
                e.HasMorePages = True
                Return
            ElseIf FinDePagina Then
                ' linea is kept so the next call continues from the row after the last one
                ' printed.
                e.HasMorePages = True
                nroPagina += 1
            Else
                ' This is the last page. State is cleared so the next print job starts at row 0
                ' with a zero total.
                e.HasMorePages = False
                linea = 0
                copias = 1
                nroPagina = 1
                SubTotal = 0
            End If
        Catch exc As Exception
            ' Any failure ends the job and resets the shared state, so the next print does not
            ' resume halfway through. The message is shown to the user.
            e.HasMorePages = False
            linea = 0
            copias = 1
            nroPagina = 1
            SubTotal = 0
            MsgBox(exc.Message)
        Finally
            ' The fonts, brush and StringFormat are created on every page, so they are released
            ' here even when drawing fails.
            Fuente12B.Dispose() : Fuente7.Dispose() : FuenteGde.Dispose()
            FuenteDescripciones.Dispose() : FuenteGdeMenor.Dispose() : Fuente20B.Dispose()
            BrochaNegra.Dispose() : FormatoCentrado.Dispose()
        End Try
    End Sub
    '--------------------------------------------------------------------------------------
    Public Sub BuscarProveedor(ByVal Codigo As Integer, ByRef Nombre As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, _
    ByRef Telefono As String, ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef Email As String, ByRef Saldo As String, ByRef FechaSaldo As String, ByRef NombreContacto As String, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)
        ' Loads the whole Proveedores table to find one supplier by Codigo. Results return through
        ' the ByRef parameters. Any that are not found keep the caller's values.
        Dim dbDataAdapter As New System.Data.OleDb.OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
        Dim dbrow As DataRow
        Dim dbDataSet As New DataSet()
        Dim dbDataTable As New DataTable()

        Try
            dbDataTable.Clear()
            dbDataAdapter.Fill(dbDataTable)

            Dim pk(1) As DataColumn
            pk(0) = dbDataTable.Columns("Codigo")
            ' Keying the table on Codigo lets Rows.Find look up the code directly. This requires
            ' the codes to be unique.
            dbDataTable.PrimaryKey = pk

            With dbDataTable.Rows
                dbrow = .Find(Codigo)
            End With
            If Not dbrow Is Nothing Then
                ' These columns are assigned without ToString. A DBNull in any of them raises an
                ' exception, which goes to the Catch, so the fields assigned after it are left
                ' unchanged.
                Nombre = dbrow("Denominacion")
                Domicilio = dbrow("Domicilio")
                Localidad = dbrow("Localidad")
                Provincia = dbrow("Provincia")
                Telefono = dbrow("Telefono")
                CondicionIVA = dbrow("CondIVA")
                NroCUIT = dbrow("NroDeCUIT")
                Saldo = dbrow("Saldo").ToString
                FechaSaldo = dbrow("FechaSaldo").ToString
                NombreContacto = dbrow("NombreContacto").ToString
                Email = dbrow("Email").ToString
                Observaciones = dbrow("Observaciones").ToString
                Dim dbDataAdapter2 As New System.Data.OleDb.OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)
                Dim dbDataSet2 As New DataSet()
                Dim dbDataTable2 As New DataTable()
                dbDataTable2.Clear()
                dbDataAdapter2.Fill(dbDataTable2)
                Dim pK2(1) As DataColumn
                pK2(0) = dbDataTable2.Columns("Codigo")
                dbDataTable2.PrimaryKey = pK2
                Dim DRecord2 As DataRow
                With dbDataTable2.Rows
                    ' The supplier's CondIVA value is used as the key into IVAComprador to get the
                    ' tax condition's description and CodImp.
                    DRecord2 = .Find(CondicionIVA)
                End With
                If Not IsNothing(DRecord2) Then
                    With DRecord2
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception : MsgBox(ex.Message) : MsgBox("Error en datos Proveedores")
        End Try
    End Sub
    '----------------------------------------------------------------------------------------------------
    Public Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String, ByRef Provincia As String, _
                               ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, _
                               ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        ' Loads ConfigComercio and keys it on RazonSocial so the shop row can be found by the
        ' registered name in NOMBRERegistro.
        Dim dbDataAdapter As New System.Data.OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim dbrow As DataRow = Nothing
        Dim dbDataSet As New DataSet()
        Dim dbDataTable As New DataTable()
        Try
            dbDataTable.Clear()
            dbDataAdapter.Fill(dbDataTable)

            Dim pk(1) As DataColumn
            pk(0) = dbDataTable.Columns("RazonSocial")
            dbDataTable.PrimaryKey = pk

            With dbDataTable.Rows
                dbrow = .Find(NOMBRERegistro)
            End With
            If Not dbrow Is Nothing Then
                Razonsocial = dbrow("RazonSocial")
                Direccion = dbrow("Direccion")
                Localidad = dbrow("Localidad")
                Provincia = dbrow("Provincia")
                CodPostal = dbrow("CodPostal")
                Telefono = dbrow("Telefono")
                CondIVA = dbrow("CondIVA")
                NroDeCUIT = dbrow("NroDeCUIT")
                NroIngresosBrutos = dbrow("NroIngresosBrutos")
                Email = dbrow("Email")
                Sucursal = dbrow("Sucursal")
                ' Only DigitosInicioCodLocal goes through ToString. The other columns must hold
                ' non-null values, or the Catch below runs and the remaining parameters stay as
                ' passed.
                DigitosInicioCodLocal = dbrow("DigitosInicioCodLocal").ToString
                '***
                Dim dbDataAdapter2 As New System.Data.OleDb.OleDbDataAdapter("Select * from IVAComprador order by Codigo", dbConnection)
                Dim dbDataSet2 As New DataSet()
                Dim dbDataTable2 As New DataTable()
                dbDataTable2.Clear()
                dbDataAdapter2.Fill(dbDataTable2)
                Dim pK2(1) As DataColumn
                pK2(0) = dbDataTable2.Columns("Codigo")
                dbDataTable2.PrimaryKey = pK2
                Dim DRecord2 As DataRow
                With dbDataTable2.Rows
                    ' As in BuscarProveedor, the shop's CondIVA code looks up the description and
                    ' CodImp in IVAComprador. When no row matches, both are left unchanged.
                    DRecord2 = .Find(CondIVA)
                End With
                If Not IsNothing(DRecord2) Then
                    With DRecord2
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception : MsgBox(ex.Message) : MsgBox("Error en datos de Comercio")
        End Try
    End Sub


End Class
