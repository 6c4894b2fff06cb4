''' <summary>
''' Lists customers in a grid filtered by locality, customer code and active current account, and
''' prints that grid as a paginated report with a shop header. On load, the locality combo is filled
''' with the distinct localities and the unfiltered grid is loaded. The search and clear buttons
''' rebuild the grid through CargarGrilla, while the customer picker only fills the code box.
''' Printing first reads the cash-register printer configuration, then calls ImprimirDoc.Print,
''' whose PrintPage handler redraws the header on every page and walks the grid rows. The fields
''' linea, nroPagina and copias carry the print position between PrintPage calls and are reset when
''' the job ends or fails, so a later print starts at the first row.
''' </summary>
Public Class ClientesPorLocalidad

    ''' <summary>
    ''' Its select command is replaced by CargarGrilla before every fill, so the query text given
    ''' here does not decide what the grid shows.
    ''' </summary>
    ReadOnly DBAdapter As New OleDb.OleDbDataAdapter("Select Clientes.* from Clientes order by codigo", dbConnection)
    ''' <summary>
    ''' Bound as the grid's data source and cleared and refilled in place on every search; the rows
    ''' PrintPage prints come from the grid showing this table.
    ''' </summary>
    ReadOnly DBDataTable As New DataTable

    ''' <summary>
    ''' Feeds the locality combo with each locality once, in alphabetical order.
    ''' </summary>
    ReadOnly ClientesdbAdapter As New OleDb.OleDbDataAdapter("Select distinct Clientes.Localidad as Localidad from Clientes order by Localidad", dbConnection)
    ReadOnly ClientesdbDataset As New DataSet
    ReadOnly ClientesdbDatatable As New DataTable
    ReadOnly ClientesdbDataRow As DataRow

    ReadOnly ConfigComerciodbAdapter As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
    ReadOnly ConfigComerciodbDataset As New DataSet
    ReadOnly ConfigComerciodbDatatable As New DataTable
    ReadOnly ConfigComerciodbDataRow As DataRow

    'Configuracion de la caja--------------------------------------------------------------------
    ReadOnly ConfiguracionCajadbAdapter As New OleDb.OleDbDataAdapter("select * from ConfiguracionCaja", dbConnection)
    ReadOnly ConfiguracionCajadbDataset As New DataSet
    ReadOnly ConfiguracionCajadbDataTable As New DataTable
    ''' <summary>
    ''' Reassigned by each print when ConfiguracionCaja has rows; Rows.Find leaves it Nothing when
    ''' no row has the current NroCaja.
    ''' </summary>
    Dim ConfiguracionCajadbDataRow As DataRow

    ReadOnly DocumentosCajadbAdapter As New OleDb.OleDbDataAdapter("select * from Documentos", dbConnection)
    ReadOnly DocumentosCajadbDataSet As New DataSet
    ReadOnly DocumentosCajadbDataTable As New DataTable
    ReadOnly DocumentosCajadbDataRow As DataRow

    ''' <summary>
    ''' Only TipoDocumento and codigo are loaded; PrintPage filters this table by codigo to get the
    ''' letter drawn in the header box.
    ''' </summary>
    ReadOnly DocumentosCajadbAdapter2 As New OleDb.OleDbDataAdapter("select TipoDocumento, codigo from Documentos", dbConnection)
    ReadOnly DocumentosCajadbDataSet2 As New DataSet
    ReadOnly DocumentosCajadbDataTable2 As New DataTable
    ReadOnly DocumentosCajadbDataRow2 As DataRow

    ''' <summary>
    ''' Copy number printed in the header; reset to 1 whenever a print job ends or fails.
    ''' </summary>
    Dim copias As Integer = 1
    ''' <summary>
    ''' Index of the next grid row to print. It survives between PrintPage calls so each page
    ''' resumes where the previous one stopped, and goes back to 0 when the job ends.
    ''' </summary>
    Dim linea As Integer = 0
    ''' <summary>
    ''' Page number shown in the header and in the continuation note; raised for each extra page and
    ''' reset to 1 at the end of the job.
    ''' </summary>
    Dim nroPagina As Integer = 1

    Private Sub ClientesPorLocalidad_Load(sender As Object, e As EventArgs) Handles Me.Load

        ClientesdbAdapter.Fill(ClientesdbDatatable)
        Localidad.DataSource = ClientesdbDatatable
        Localidad.DisplayMember = "Localidad"
        Localidad.AutoCompleteSource = AutoCompleteSource.ListItems
        Localidad.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Binding selects the first locality, and CargarGrilla filters on Localidad.Text, so
        ' clearing the text here keeps the first load unfiltered.
        Localidad.Text = ""

        CargarGrilla()

        CambiarCursor()

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from Clientes using the current filters. An empty box or unchecked option
    ''' adds no condition, so with all of them empty every customer with codigo above 0 is listed,
    ''' sorted by locality.
    ''' </summary>
    Sub CargarGrilla()
        Try
            CambiarCursor()
            ' OleDb parameters are positional, so the '?' placeholders are matched by order, not
            ' by name; the Parameters.Add calls below must follow the same order and conditions as
            ' these three pieces. Example: locality 'Centro' and code '12' give ' and Localidad =
            ' ?  and Codigo = ? ' with two parameters added in that order.
            Cadena = IIf(Localidad.Text = "", "", " and Localidad = ? ") +
                     IIf(Clientes.Text = "", "", " and Codigo = ? ") +
                     IIf(CuentaCorrienteActiva.Checked, " and CuentaCorriente = ? ", "")


            'Agrega Parametros ---------------------------------------------------------

            Dim FilterDBCommand As New OleDb.OleDbCommand("Select * from Clientes where codigo > 0 " + Cadena + "  order by Localidad ", dbConnection)

            If Localidad.Text <> "" Then
                FilterDBCommand.Parameters.Add("@Localidad", OleDb.OleDbType.WChar, 50).Value = Localidad.Text
            End If

            If Clientes.Text <> "" Then
                ' Val reads the leading number of the text, so non-numeric text becomes 0, and
                ' since the query also requires codigo > 0, that search returns no rows.
                FilterDBCommand.Parameters.Add("@Clientes", OleDb.OleDbType.Integer).Value = Val(Clientes.Text)
            End If

            If CuentaCorrienteActiva.Checked Then
                ' Only added when checked, so an unchecked box means no restriction on the account
                ' flag rather than CuentaCorriente = False.
                FilterDBCommand.Parameters.Add("@CuentaCorriente", OleDb.OleDbType.Boolean).Value = CuentaCorrienteActiva.Checked
            End If

            ' Add the Parameter To the Parameters Collection
            ' Load the Value To Search On Into The Parameter

            DBDataTable.Clear()

            ' Swapping the command on the shared adapter and clearing the table first makes the
            ' grid show only this search's rows without binding a new table.
            DBAdapter.SelectCommand = FilterDBCommand
            DBAdapter.Fill(DBDataTable)
            grdDataGrid.DataSource = DBDataTable
            grdDataGrid.Focus()

        Catch ex As Exception
            ' The grid keeps whatever rows the table holds at this point, which is none if the
            ' failure came from the fill.
            MsgBox(ex.Message)
            MOk()
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Call CargarGrilla()

    End Sub

    Private Sub ExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcel.Click

        Call GenerarExcel(grdDataGrid)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Call Me.Close()

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Sel, Salida and NroItem are shared with the ItemSel dialog: Sel is set to 4 before
        ' opening it, and NroItem is copied into the code box only when Salida is set after it
        ' closes.
        Sel = 4
        Call ItemSel.ShowDialog()
        Call ItemSel.Dispose()

        If Salida Then
            ' The grid is not refreshed here; the chosen code takes effect on the next search.
            Clientes.Text = NroItem
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Call limpiar()
        Call CargarGrilla()

    End Sub

    ''' <summary>
    ''' Clears only the two text filters; the current-account checkbox keeps its state, so the
    ''' reload in Button4_Click still applies it.
    ''' </summary>
    Sub limpiar()

        Clientes.Text = ""
        Localidad.Text = ""

    End Sub

    ''' <summary>
    ''' Prints the grid as the customer report. Reading the register configuration and printing are
    ''' in separate Try blocks, so a failure in the first is reported but printing still goes ahead.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        If grdDataGrid.Rows.Count = 0 Then
            MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Try
            'BUSCAR CONFIGURACION DE IMPRESION------------------------------------------

            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

            'MOVERSE A LA TABLA QUE CONTIENE LOS DATOS DE LA IMPRESORA----------------------------------------------
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then

                Dim pk(1) As DataColumn

                pk(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")

                ' The primary key on NroCaja is what lets Rows.Find look the register up by its
                ' number.
                ConfiguracionCajadbDataTable.PrimaryKey = pk

                With ConfiguracionCajadbDataTable.Rows
                    ' When no row has this NroCaja, the printer globals and ImprimeTicket keep the
                    ' values they had before.
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With

                If Not IsNothing(ConfiguracionCajadbDataRow) Then

                    ' A DBNull column becomes 0, so each of these four globals receives a value
                    ' once the row is found.
                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow("Impresora")), 0, ConfiguracionCajadbDataRow("Impresora"))
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow("Modelo")), 0, ConfiguracionCajadbDataRow("Modelo"))
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow("Puerto")), 0, ConfiguracionCajadbDataRow("Puerto"))
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow("Velocidad")), 0, ConfiguracionCajadbDataRow("Velocidad"))

                    'ImpresoraSELECCIONAR EL MODELO DE IMPRESION 
                    ImprimeTicket = True

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
            ' The ticket flag is turned off, and the report is still sent to the printer below.
            ImprimeTicket = False

        End Try


        Dim apa As Boolean

        Try

            ' Printer name and orientation come from user settings, not from the ConfiguracionCaja
            ' values read above; PrintPage reads Apaisada again to choose the rows per page.
            apa = My.Settings.Apaisada

            ImprimirDoc.PrinterSettings.PrinterName = My.Settings.Impresora
            ImprimirDoc.DefaultPageSettings.Landscape = apa

            ' Print raises PrintPage once per page until the handler sets HasMorePages to False.
            ImprimirDoc.Print()

        Catch ex As Exception

            MsgBox("Error en configuración de impresora")
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Reads the shop's details for the page header into the ByRef arguments. The row is chosen by
    ''' RazonSocial equal to NOMBRERegistro, or an empty string when that is Nothing, and only the
    ''' first match is used; when nothing matches, every argument keeps the value the caller passed
    ''' in.
    ''' </summary>
    Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String,
                      ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String, ByRef CondIVA As String,
                      ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String, ByRef Email As String, ByRef Sucursal As String,
                      ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        Dim adapter As OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim columns(1) As DataColumn

        Try

            Dim ComercioCommand As New OleDb.OleDbCommand("Select * from ConfigComercio Where RazonSocial = ? order by RazonSocial", dbConnection)
            ComercioCommand.Parameters.Add("@RazonSocial", OleDb.OleDbType.WChar).Value = If(NOMBRERegistro, "")
            adapter = New OleDb.OleDbDataAdapter(ComercioCommand)
            dt.Clear()
            adapter.Fill(dt)

            If dt.Rows.Count > 0 Then
                Razonsocial = dt.Rows(0).Item("RazonSocial")
                Direccion = dt.Rows(0).Item("Direccion")
                Localidad = dt.Rows(0).Item("Localidad")
                Provincia = dt.Rows(0).Item("Provincia")
                CodPostal = dt.Rows(0).Item("CodPostal")
                Telefono = dt.Rows(0).Item("Telefono")
                CondIVA = dt.Rows(0).Item("CondIVA")
                NroDeCUIT = dt.Rows(0).Item("NroDeCUIT")
                NroIngresosBrutos = dt.Rows(0).Item("NroIngresosBrutos")
                Email = dt.Rows(0).Item("Email")
                Sucursal = dt.Rows(0).Item("Sucursal")
                ' Only this column goes through ToString, so a DBNull here becomes an empty
                ' string, while a DBNull in the fields above raises an error caught below, with
                ' the earlier fields already assigned.
                DigitosInicioCodLocal = dt.Rows(0).Item("DigitosInicioCodLocal").ToString

                'Buscar la condicion de IVA----------------------------------------
                Dim IVAVendedor_ds As New DataSet
                Dim IVAVendedor_dt As New DataTable
                Dim IVAVendedor_DataRow As DataRow
                Dim IVAVendedor_ad As OleDb.OleDbDataAdapter
                ' The whole IVAVendedor table is loaded to translate the shop's CondIVA code into
                ' its description and CodImp.
                IVAVendedor_ad = New OleDb.OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)

                IVAVendedor_dt.Clear()
                IVAVendedor_ad.Fill(IVAVendedor_dt)

                columns(0) = IVAVendedor_dt.Columns("Codigo")
                IVAVendedor_dt.PrimaryKey = columns

                With IVAVendedor_dt
                    ' Find matches CondIVA against the Codigo key; if no code matches, Descripcion
                    ' and CodImp keep the caller's values.
                    IVAVendedor_DataRow = .Rows.Find(CondIVA)
                End With
                If Not IsNothing(IVAVendedor_DataRow) Then
                    With IVAVendedor_DataRow
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If


            End If

        Catch ex As Exception
            ' Arguments assigned before the failure keep their new values.
            MsgBox(ex.Message)
            MsgBox("Error en datos de Comercio")
        End Try

    End Sub


    ''' <summary>
    ''' Draws one page of the report each time it is raised. PageNo is a local reset to 0, so the
    ''' header block runs on every page; inside the row loop, PageNo then counts the rows placed on
    ''' this page. The field linea is what moves the report forward from page to page.
    ''' </summary>
    Private Sub ImprimirDoc_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirDoc.PrintPage

        Dim canvasTop As Single
        Dim canvasWidth As Single
        Dim canvasHeight As Integer
        Dim AltoPagina As Integer
        Dim canvasRight As Integer
        Dim PosDerecha As Integer
        Dim text As String

        Dim NumColumns As Integer
        Dim lineCount As Integer
        Dim i As Integer
        Dim NumPages As Integer
        Dim PageNo As Integer
        Dim TitleHeight As Integer
        Dim fontHeight As Single
        Dim PosCol As Integer
        Dim HasMorePages As Boolean
        Dim FontSize As Integer

        Dim NewPage As Boolean

        canvasTop = e.MarginBounds.Top
        canvasWidth = e.MarginBounds.Left

        text = ""

        canvasHeight = CInt(e.MarginBounds.Top)
        PageNo = 0
        NewPage = False

        lineCount = 0
        NumPages = 1
        i = 0

        ' The user's chosen font size drives the row font and the half-sheet test below.
        FontSize = CInt(My.Settings.TamañoFuente.SizeInPoints)

        lineCount = grdDataGrid.RowCount
        TitleHeight = 15

        ' NumColumns acts as the maximum number of rows on a page, and NumPages divides the page
        ' height. Example: portrait, half-sheet, 10-point font: 10 rows or fewer give NumPages 2
        ' and at most 9 rows in the top half of the sheet, while 11 rows fall to the full-page
        ' case of 30 rows.
        If My.Settings.Apaisada Then

            NumColumns = 18

            TitleHeight = 50

        Else

            If My.Settings.MediaHoja Then

                If lineCount <= 20 - FontSize Then

                    NumPages = 2

                    NumColumns = 9
                    TitleHeight = 15

                Else

                    NumColumns = 30

                    TitleHeight = 50

                End If

            Else

                NumColumns = 30

                TitleHeight = 50

            End If

        End If

        canvasRight = CInt(e.PageSettings.Bounds.Width) - 15

        ' Usable height for the body. Example: a page 1100 units tall gives 1100 / 1 - 50 = 1050
        ' in the full-page case and 1100 / 2 - 15 = 535 in the half-sheet case.
        AltoPagina = CInt(e.PageSettings.Bounds.Height / NumPages - TitleHeight)

        'Definicion de Fuentes a energar por Impresora Generica
        Dim _Titulo As New Font("arial", 10, FontStyle.Bold)
        Dim _Brush As New SolidBrush(Color.Black)

        'impresora generica-------------------------
        Dim FontLouise As New Font("arial", 7, FontStyle.Regular)

        Dim FontColumn As New Font("arial", CType(FontSize, Single), FontStyle.Regular)

        Dim TitleV As New Font("arial", 9, FontStyle.Bold)
        Dim Large As New Font("arial", 10, FontStyle.Regular)

        Dim Huge As New Font("arial", 20, FontStyle.Bold)
        Dim lineSpacingT As Integer
        Dim lineSpacingL As Integer

        lineSpacingT = CInt(_Titulo.GetHeight(e.Graphics))

        lineSpacingL = CInt(FontColumn.GetHeight(e.Graphics))

        'Dar formato
        Dim formato As New StringFormat()

        fontHeight = FontColumn.GetHeight(e.Graphics)
        Dim fontHeightT As Single = TitleV.GetHeight(e.Graphics)

        Dim ayuda As Integer
        Dim MC As Integer
        MC = My.Settings.MC

        ayuda = CInt(FontColumn.SizeInPoints / 2)
        MC = MC * ayuda
        'Margen central

        Dim BC As Integer
        ' Horizontal centre of the page, used to centre the logo and the document-letter box.
        BC = CInt(canvasRight / 2)

        Try

            If PageNo = 0 Then

                Dim imagen As Drawing.Image = Nothing
                ' An image logo is drawn only when enabled and ImagenLogo.tmp exists in the
                ' program folder; when it is enabled but the file is missing, no logo is drawn,
                ' because the text logos below need the option turned off.
                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp") Then
                    'VALIDAR LOGO-----------------------------------------------
                    imagen = Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString + "/ImagenLogo.tmp")

                    If Not IsNothing(imagen) Then

                        ' The logo is scaled into a 300 by 100 box centred on BC, whatever its own
                        ' size.
                        e.Graphics.DrawImage(imagen, CInt(BC - 150), 50, 300, 100)

                        If My.Settings.MarcadeAgua Then
                            Dim ia As New System.Drawing.Imaging.ImageAttributes

                            ' In this colour matrix the fourth row halves the alpha and the last
                            ' row adds 0.5 to red, green and blue, so the watermark copy is half
                            ' transparent and pale.
                            Dim matrixItems()() As Single = {
           New Single() {1, 0, 0, 0, 0},
           New Single() {0, 1, 0, 0, 0},
           New Single() {0, 0, 1, 0, 0},
           New Single() {0, 0, 0, 0.5F, 0},
           New Single() {0.5F, 0.5F, 0.5F, 0, 0}}

                            Dim colorMatrix_Renamed As New System.Drawing.Imaging.ColorMatrix(matrixItems)

                            ia.SetColorMatrix(colorMatrix_Renamed, System.Drawing.Imaging.ColorMatrixFlag.Default, System.Drawing.Imaging.ColorAdjustType.Default)
                            Dim width As Integer = imagen.Width
                            Dim height As Integer = imagen.Height

                            ' The watermark is stretched over the body: its top is 150 units below
                            ' a sixth of the page height and its bottom edge lands at AltoPagina -
                            ' 100.
                            Dim canvasBottom As Integer = CInt(e.PageBounds.Height / 6)

                            e.Graphics.DrawImage(imagen, New Rectangle(40, canvasBottom + 150, canvasRight - 75, AltoPagina - canvasBottom - 250),
                                       0, 0,
                                         width, height, GraphicsUnit.Pixel, ia)
                        End If

                        ' Disposing releases the file that FromFile holds open; the image is
                        ' loaded again for every page.
                        imagen.Dispose()

                    End If

                Else

                    If Not My.Settings.SeleccionLogo Then
                        If Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then
                            'logo configurado por fuente
                            Dim b As New SolidBrush(My.Settings.ColorLogoFore)
                            ' Approximates centring by moving left by half the text length times
                            ' the font size in points.
                            e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, b, BC - (My.Settings.Logo.Length / 2) * My.Settings.FuenteLogo.SizeInPoints, 80)
                        Else
                            'LOGO GENERICO
                            e.Graphics.DrawString(NOMBREPrograma, _Titulo, _Brush, BC - ((NOMBREPrograma.Length / 2) * _Titulo.SizeInPoints), 100)
                            canvasHeight = CInt(canvasHeight + fontHeight)
                        End If
                    End If

                End If

                Dim Titulo As String = "Listado de Clientes"
                ' Rough width-based centring: 'Listado de Clientes' has 19 characters, so with the
                ' 20-point font the title starts 19 * 20 * 3 / 8 = 142.5 units left of the page
                ' centre.
                Dim TamañoLetra As Single = Titulo.Length * Huge.Size * 3 / 8
                e.Graphics.DrawString(Titulo, Huge, Brushes.Black, canvasRight / 2 - TamañoLetra, 250)

                Dim RazonSocial As String = ""
                Dim Direccion As String = ""
                Dim Localidad As String = ""
                Dim Provincia As String = ""
                Dim CodPostal As String = ""
                Dim Telefono As String = ""
                Dim CondIVA As String = ""
                Dim Cuit As String = ""
                Dim Ingbrutos As String = ""
                Dim Email As String = ""
                Dim sucursal As String = ""
                Dim DigitosInicioCodLocal As String = ""
                Dim Descrip As String = ""
                Dim CodImp As String = ""

                ' The shop details are queried again on every page, since this block runs for each
                ' page.
                BuscarConfiguracionComercio(RazonSocial, Direccion, Localidad, Provincia, CodPostal, Telefono, CondIVA, Cuit,
                        Ingbrutos, Email, sucursal, DigitosInicioCodLocal, Descrip, CodImp)

                canvasHeight = 40

                '-----------------------------------------------------------------------------------------

                'NROFACTURA
                e.Graphics.DrawRectangle(Pens.Black, BC - 15, 20, 25, 25)

                '-----------------------------------------------------------------------------------------

                Dim Tipofac As Byte
                ' TipoDocImpreso picks the Documentos row whose letter goes in the 25-by-25 box at
                ' the top centre.
                Tipofac = TipoDocImpreso

                'Buscar en la base de Documentos

                DocumentosCajadbDataTable2.Clear()


                DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataTable2)
                ' The filter is built by concatenation, e.g. 'Codigo =1' for Tipofac 1.
                Dim w As DataRow() = DocumentosCajadbDataTable2.Select("Codigo =" & Tipofac)

                Dim TipoFactura As Char = Nothing

                ' When no row matches or reading the letter fails, TipoFactura stays Nothing and
                ' the box is drawn with no letter.
                If w.Length > 0 Then
                    Try

                        TipoFactura = w(0)("TipoFactura")
                    Catch ex As Exception

                    End Try
                Else
                    TipoFactura = Nothing
                End If

                e.Graphics.DrawString(TipoFactura, _Titulo, Brushes.Black, CInt(BC - 10), CInt(canvasHeight - 15))

                ' The right-hand block of register, date, tax and page details starts 260 units
                ' from the right edge and moves down one title-font line per entry below y 40.
                PosDerecha = CInt(canvasRight - 260)

                canvasHeight = CInt(canvasHeight + (fontHeightT))
                e.Graphics.DrawString("Caja Nº " & NroCaja & " Nro. Empleado: " & NroCodVendedor, Large, _Brush, PosDerecha, canvasHeight)

                canvasHeight = CInt(canvasHeight + (fontHeightT))
                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), Large, _Brush, PosDerecha, canvasHeight)

                canvasHeight = CInt(canvasHeight + (fontHeightT))
                e.Graphics.DrawString("Nro CUIT:" & Cuit, TitleV, Brushes.Black, PosDerecha, canvasHeight)

                canvasHeight = CInt(canvasHeight + (fontHeightT))
                e.Graphics.DrawString("Ing. Brutos:" & Ingbrutos, TitleV, Brushes.Black, PosDerecha, canvasHeight)

                canvasHeight = CInt(canvasHeight + (fontHeightT))
                e.Graphics.DrawString("Cond. IVA:" & CondIVA & " " & Descrip, TitleV, Brushes.Black, PosDerecha, canvasHeight)

                canvasHeight = CInt(canvasHeight + (fontHeightT))
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, TitleV, Brushes.Black, PosDerecha, canvasHeight)

                ' The left-hand shop block restarts at y 60, independent of the right-hand block.
                canvasHeight = 60
                e.Graphics.DrawString(RazonSocial, TitleV, Brushes.Black, 35, canvasHeight)
                canvasHeight = CInt(canvasHeight + (fontHeightT))
                e.Graphics.DrawString(Direccion, TitleV, Brushes.Black, 35, canvasHeight)
                canvasHeight = CInt(canvasHeight + (fontHeightT))
                e.Graphics.DrawString("(" & CodPostal & ") " & Localidad & " " & Provincia, TitleV, Brushes.Black, 35, canvasHeight)
                canvasHeight = CInt(canvasHeight + (fontHeightT))
                e.Graphics.DrawString("Tél: " & Telefono, TitleV, Brushes.Black, 35, canvasHeight)
                canvasHeight = CInt(canvasHeight + (fontHeightT))
                e.Graphics.DrawString("Email: " & Email, TitleV, Brushes.Black, 35, canvasHeight)

                ' Fixed frames: the header box from y 20 to 170, two 60-unit bands down to 290,
                ' and then the shaded 20-unit title bar at 290 that holds the column headings.
                e.Graphics.DrawRectangle(Pens.Black, 20, 20, canvasRight - 40, 150)

                e.Graphics.DrawRectangle(Pens.Black, 20, 170, canvasRight - 40, 60)
                e.Graphics.DrawRectangle(Pens.Black, 20, 230, canvasRight - 40, 60)


                'TITULO DEL DETALLE-------------------------------------------------------------------------
                e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, canvasRight - 40, 20)
                e.Graphics.DrawRectangle(Pens.Black, 20, 290, canvasRight - 40, 20)


                'FooTer
                e.Graphics.FillRectangle(Brushes.LightBlue, 20, AltoPagina - 70, canvasRight - 40, 20)
                e.Graphics.DrawRectangle(Pens.Black, 20, AltoPagina - 70, canvasRight - 40, 20)
                e.Graphics.DrawRectangle(Pens.Black, 20, AltoPagina - 50, canvasRight - 40, 20)
                e.Graphics.DrawRectangle(Pens.Black, 20, AltoPagina - 30, canvasRight - 40, 20)

                'FooTer -------------------------------------------------------------------------------------

                Dim Ley As String = ""
                Dim NFantasia As String = ""
                Dim Cliente As String = ""
                Dim CondVentaFant As String = ""
                Dim Domiciliofant As String = ""
                Dim LocalidadFant As String = ""
                Dim ProvinciaFant As String = ""
                Dim Telefonofant As String = ""
                Dim Vendida As String = ""
                Dim CUITFant As String = ""

                canvasHeight = CInt(175 + 5 * fontHeightT)

                e.Graphics.DrawString("softwarepos.example", FontLouise, _Brush, CInt(canvasRight - 150), AltoPagina - 10)

                ' Column x positions are offsets from PosCol: headings at 20, 210, 260, 460 and
                ' 690, and rows reuse them except the code column, which sits at 220.
                PosCol = 30
                '------------------------------------------------------------------------------------------
                canvasHeight = 290
                e.Graphics.DrawString("Nombre", _Titulo, Brushes.Black, CInt(-10 + PosCol), canvasHeight)
                e.Graphics.DrawString("código", _Titulo, Brushes.Black, CInt(180 + PosCol), canvasHeight)
                e.Graphics.DrawString("Localidad", _Titulo, Brushes.Black, CInt(230 + PosCol), canvasHeight)
                e.Graphics.DrawString("Dirección", _Titulo, Brushes.Black, CInt(430 + PosCol), canvasHeight)

                e.Graphics.DrawString("Saldo", _Titulo, Brushes.Black, CInt(660 + PosCol), canvasHeight)

            End If

            '----------------------------------------------------------------------------------------------------------

            canvasHeight = 320
            ' Rows start at y 320, just below the title bar, and the loop resumes from linea, the
            ' first row not yet printed.
            For i = linea To lineCount - 1
                e.Graphics.DrawRectangle(Pens.Black, 20, canvasHeight, canvasRight - 40, Math.Round(CDec(fontHeight), 0))

                ' Names are lower-cased and cut to 42 characters so they stay clear of the code
                ' column; Mid counts from 1.
                e.Graphics.DrawString(Mid(grdDataGrid.Rows(i).Cells("Nombre").Value.ToString.ToLower, 1, 42), FontColumn, Brushes.Black, CInt(-10 + PosCol), canvasHeight)
                e.Graphics.DrawString(Mid(grdDataGrid.Rows(i).Cells("codigo").Value.ToString, 1, 15), FontColumn, Brushes.Black, CInt(190 + PosCol), canvasHeight)
                e.Graphics.DrawString(grdDataGrid.Rows(i).Cells("Localidad").Value.ToString.ToLower, FontColumn, Brushes.Black, CInt(230 + PosCol), canvasHeight)
                e.Graphics.DrawString(grdDataGrid.Rows(i).Cells("Domicilio").Value.ToString.ToLower, FontColumn, Brushes.Black, CInt(430 + PosCol), canvasHeight)
                ' Saldo is printed only when present and above zero, formatted with D decimals;
                ' zero, negative and empty balances leave the cell blank.
                If Not IsDBNull(grdDataGrid.Rows(i).Cells("Saldo").Value) AndAlso grdDataGrid.Rows(i).Cells("Saldo").Value > 0 Then
                    e.Graphics.DrawString(Format(grdDataGrid.Rows(i).Cells("Saldo").Value, "N" & D), FontColumn, Brushes.Black, CInt(660 + PosCol), canvasHeight)
                End If

                linea = linea + 1
                ' PageNo now counts the rows placed on this page and is compared against
                ' NumColumns.
                PageNo = PageNo + 1

                canvasHeight = CInt(canvasHeight + fontHeight)

                ' A page ends when the y position reaches AltoPagina - 75 or the row cap is hit,
                ' but only while rows remain, so the last row never forces an empty extra page.
                ' Example: with a 9-row cap and 12 rows, page one stops after the ninth row and
                ' page two prints the last three.
                If (canvasHeight >= AltoPagina - 75 Or PageNo >= NumColumns) And linea < lineCount Then

                    HasMorePages = True
                    PageNo = 0
                    e.Graphics.DrawString("Sigue en Pagina " & nroPagina + 1 & "...", _Titulo, _Brush, canvasRight - 160, AltoPagina - 47)
                    Exit For

                End If

            Next

            If linea >= lineCount Then
                canvasHeight = AltoPagina - 30
            End If

            If linea >= lineCount And copias < 1 Then

                copias = copias + 1
                linea = 0
                nroPagina = 1

                e.HasMorePages = True

                Exit Sub

            Else

                ' linea already points at the next row, so asking for another page makes PrintPage
                ' continue from there.
                If HasMorePages Then

                    e.HasMorePages = True

                    nroPagina = nroPagina + 1

                Else

                    ' Last page: resetting linea, copias and nroPagina lets the next Print start
                    ' again at the first row and page 1.
                    e.HasMorePages = False

                    linea = 0

                    copias = 1
                    nroPagina = 1

                    Exit Sub

                End If

            End If

        Catch ex As Exception

            ' Any drawing error stops the job and resets the same counters, so the next print does
            ' not start midway.
            e.HasMorePages = False
            linea = 0
            copias = 1
            nroPagina = 1
            MsgBox(ex.Message)

        Finally
            ' Fonts and the brush are created anew for each page, so they are released here
            ' whether the page finished or failed.
            _Titulo.Dispose()
            _Brush.Dispose()
            FontLouise.Dispose()
            FontColumn.Dispose()
            TitleV.Dispose()
            Large.Dispose()
            Huge.Dispose()
        End Try

    End Sub

End Class
