' Lists supplier debt payments for a date-and-time window, optionally narrowed to one supplier
' code, and shows their count and sum. It also prints a current-account statement that merges
' on-account purchases with those payments and keeps a running balance, and it exports the same
' merged rows to Excel. CargarGrilla feeds the grid. Visualiza resets the paging state and opens
' the preview, whose PrintPage event calls ImprimeABCX once per page. The fields linea, nroPagina,
' copias and TotalNeto carry the position and balance from one call to the next. Every query takes
' its dates from Fecha1/Fecha2, its times from Hora1/Hora2, and its supplier from the Proveedores
' text.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Public Class VisorPagosProveedores
    ''' <summary>
    ''' Column multiplier from settings. ImprimeABCX reads it again before each page and multiplies
    ''' it by half the row font size to get printWidth, the offset of every statement column.
    ''' </summary>
    Dim MC As Integer = My.Settings.MC
    Private ReadOnly vali As New Validar
    Private ReadOnly Tpago(2) As Byte
    Private ReadOnly TpagoCadena(2) As String
    Private ReadOnly Pagos(2) As Decimal
    Private ReadOnly Saldos(2) As Decimal
    ''' <summary>
    ''' The command given here never runs as shown, because CargarGrilla replaces SelectCommand
    ''' before every Fill.
    ''' </summary>
    Private ReadOnly PagosDeudasProveedoresdbAdapter As New OleDb.OleDbDataAdapter("Select * from PagosDeudasProveedores where CodProveedor > 0 order by FechaPago desc", dbConnection)
    Private ReadOnly PagosDeudasProveedoresdbDataset As New DataSet
    ''' <summary>
    ''' The grid is bound to this one table instance, and CargarGrilla clears and refills it, so the
    ''' binding does not have to be set up again.
    ''' </summary>
    Private ReadOnly PagosDeudasProveedoresdbDatatable As New DataTable
    Private ReadOnly PagosDeudasProveedoresdbDataRow As DataRow
    ''' <summary>
    ''' Adapter and table used only by the Excel export in Button6_Click.
    ''' </summary>
    Private ReadOnly dbAdapter As New OleDb.OleDbDataAdapter
    Private ReadOnly dbDataset As New DataSet
    Private ReadOnly dbDatatable As New DataTable
    Private ReadOnly dbDataRow As DataRow
    ''' <summary>
    ''' Holds the single-row SUM result that CargarGrilla reads as column Total.
    ''' </summary>
    Private ReadOnly SumaDeudasProveedoresdbAdapter As New OleDb.OleDbDataAdapter
    Private ReadOnly SumaDeudasProveedoresdbDataset As New DataSet
    Private ReadOnly SumaDeudasProveedoresdbDatatable As New DataTable
    Private ReadOnly SumaDeudasProveedoresdbDataRow As DataRow
    ''' <summary>
    ''' Reused in CargarGrilla, first for the row count and then for the summed amount.
    ''' </summary>
    Private Total As Decimal
    ''' <summary>
    ''' Used by SaldoProveedor, which refills it and looks up one supplier by Codigo.
    ''' </summary>
    Private ReadOnly ProveedoresdbAdapter As New OleDb.OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
    Private ReadOnly ProveedoresdbDataset As New DataSet
    Private ReadOnly ProveedoresdbDatatable As New DataTable
    Private ProveedoresdbDataRow As DataRow
    ''' <summary>
    ''' Holds the merged purchases-and-payments rows for the statement. Each PrintPage call refills
    ''' it, and linea indexes into it.
    ''' </summary>
    Private ReadOnly DeudasProveedoresdbAdapter As New OleDb.OleDbDataAdapter
    Private ReadOnly DeudasProveedoresdbDataset As New DataSet
    Private ReadOnly DeudasProveedoresdbDatatable As New DataTable
    Private ReadOnly DeudasProveedoresdbDataRow As DataRow

    ''' <summary>
    ''' linea is the index of the next statement row to print, and it survives between PrintPage
    ''' calls. nroPagina is the page number printed in the header. copias is the copy number shown
    ''' next to it.
    ''' </summary>
    Private linea As Integer = 0, copias As Integer = 1, nroPagina As Integer = 1

    ''' <summary>
    ''' Reads the whole Documentos table so the header can show the letter of the document type
    ''' TipoDocImpreso.
    ''' </summary>
    Private ReadOnly DocumentosCajadbAdapter2 As New OleDb.OleDbDataAdapter("select * from Documentos", dbConnection)
    Private ReadOnly DocumentosCajadbDataSet2 As New DataSet
    Private ReadOnly DocumentosCajadbDataTable2 As New DataTable
    Private ReadOnly DocumentosCajadbDataRow2 As DataRow
    Private ReadOnly PagoRows() As DataRow
    Private DocRows() As DataRow
    ''' <summary>
    ''' Running account balance for the printed statement. It carries over from page to page and is
    ''' set back to 0 when a preview starts and after the last row has been printed.
    ''' </summary>
    Private TotalNeto As Decimal = 0
    Private TotalIVA As Decimal = 0



    ''' <summary>
    ''' Opens on today, from 00:00:00 to 23:59:59. CargarGrilla pairs its own CambiarCursor with
    ''' MOk; the extra CambiarCursor after it is matched by the MOk in the Shown handler.
    ''' </summary>
    Private Sub VisorPagosProveedores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only the time part of Hora1 and Hora2 goes into the queries; the date part comes from
        ' Fecha1 and Fecha2.
        Hora1.Value = Now.Date
        Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
        CargarGrilla()
        CambiarCursor()
    End Sub

    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Resets both dates to today, the times to the whole day and the supplier to none, then
    ''' reloads. The empty supplier removes the CodProveedor filter from the grid queries.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Hora1.Value = Now.Date
        Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
        Fecha1.Value = Now.Date
        Fecha2.Value = Now.Date
        Proveedores.Text = ""
        CargarGrilla()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The shared Sel value chooses what ItemSel lists. When Salida is set after the dialog closes,
    ''' the picked NroItem becomes the supplier filter; it is not applied until the grid is
    ''' reloaded.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then Proveedores.Text = NroItem
    End Sub

    ''' <summary>
    ''' Runs two queries with the same filters: one fills the grid, the other sums the Pago column
    ''' for the total button. Dates are written as MM/dd/yyyy plus HH:mm:ss inside # delimiters. For
    ''' example, Hora1 at 08:30 and Hora2 at 23:59:59 keep only payments between those times on the
    ''' chosen days.
    ''' </summary>
    Public Sub CargarGrilla()
        CambiarCursor()

        ' Cadena is shared with the print and export code, so each query builder sets it again
        ' before using it. Val keeps only the leading number of the text, so "12abc" filters on
        ' code 12.
        Cadena = IIf(Proveedores.Text = "", "", " and CodProveedor = " & Val(Proveedores.Text) & "")
        Dim dbCommand = New OleDbCommand("Select Proveedores.denominacion,PagosDeudasProveedores.* from " &
                                      " PagosDeudasProveedores inner join Proveedores on ( Proveedores.codigo=PagosDeudasProveedores.CodProveedor) where " &
                                      "(FechaPago >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and " &
                                      "(FechaPago <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" &
                                                            Cadena & " order by FechaPago desc", dbConnection)
        ' Clearing first stops a reload from adding the new rows after the old ones in the bound
        ' table.
        PagosDeudasProveedoresdbDatatable.Clear()
        PagosDeudasProveedoresdbAdapter.SelectCommand = dbCommand
        PagosDeudasProveedoresdbAdapter.FillSchema(PagosDeudasProveedoresdbDataset, SchemaType.Source, "PagosDeudasProveedores")
        PagosDeudasProveedoresdbAdapter.Fill(PagosDeudasProveedoresdbDatatable)
        grdDataGrid.DataSource = PagosDeudasProveedoresdbDatatable
        grdDataGrid.Focus()

        ' The first total button shows how many payment rows the grid holds.
        Total = 0
        Total = PagosDeudasProveedoresdbDatatable.Rows.Count
        JrBtnNet2.Texto = "Pagos: " & Format(Total, "0")

        ' This query has no join, while the grid query's inner join keeps only payments that have
        ' a matching Proveedores row. The sum can therefore include rows the grid does not list.
        dbCommand = New OleDbCommand("Select sum(PagosDeudasProveedores.pago) as Total from " &
                                     "PagosDeudasProveedores" &
                                     " where (PagosDeudasProveedores.FechaPago >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " &
                                     Hora1.Value.ToString("HH:mm:ss") & "# ) and " &
                                     "(PagosDeudasProveedores.FechaPago <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " &
                                     Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena & "", dbConnection)
        SumaDeudasProveedoresdbDatatable.Clear()
        SumaDeudasProveedoresdbAdapter.SelectCommand = dbCommand
        SumaDeudasProveedoresdbAdapter.Fill(SumaDeudasProveedoresdbDatatable)
        Total = 0
        ' SUM over zero matching rows returns NULL, so the total falls back to 0. D is the number
        ' of decimals used in the currency format.
        If Not IsDBNull(SumaDeudasProveedoresdbDatatable.Rows(0).Item("Total")) Then Total = SumaDeudasProveedoresdbDatatable.Rows(0).Item("Total")
        JRBtnNet6.Texto = "Pagos: " & Format(Total, "C" & D)

        MOk()
    End Sub

    Private Sub VisorPagosProveedores_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        MOk()
    End Sub

    Private Sub ExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcel.Click
        GenerarExcel(grdDataGrid)
    End Sub

    ''' <summary>
    ''' Narrows the window to the period from the selected row's FechaPago up to one second past
    ''' now. The same timestamp goes into both Fecha1 and Hora1 because the queries read the date
    ''' part from one and the time part from the other.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Returns without doing anything when no row is selected or the first cell is empty,
            ' such as on the grid's new-row line.
            If IsNothing(grdDataGrid.CurrentRow) OrElse IsNothing(grdDataGrid.CurrentRow.Cells(0).Value) Then Exit Sub
            Hora1.Value = grdDataGrid.CurrentRow.Cells("FechaPago").Value
            Hora2.Value = DateAdd(DateInterval.Second, 1, Now)
            Fecha1.Value = grdDataGrid.CurrentRow.Cells("FechaPago").Value
            Fecha2.Value = DateAdd(DateInterval.Second, 1, Now)
            CargarGrilla()
        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Visualiza()
    End Sub

    Sub Visualiza()
        Try
            ' The preview renders pages by raising PrintPage repeatedly, each call continuing from
            ' linea, so the counters start from the first row and the balance from 0 here.
            linea = 0 : nroPagina = 1 : TotalNeto = 0
            ' The printer name and the orientation come from settings; the header layout below
            ' also reads Apaisada for its row limits.
            ImprimirInformeCC.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirInformeCC
            ImprimirInformeCC.DefaultPageSettings.Landscape = My.Settings.Apaisada
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ImprimirInformeCC_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirInformeCC.PrintPage
        ImprimeABCX(e)
    End Sub


    ''' <summary>
    ''' Draws one page of the statement. Each call re-runs the merged query, draws the full header
    ''' because ln is always 0 at that point, then prints rows from linea until the page fills or
    ''' the rows run out. Finally it sets HasMorePages and the paging fields for the next call. The
    ''' running balance lives in TotalNeto, so pages must be printed in order starting from
    ''' Visualiza's reset.
    ''' </summary>
    Sub ImprimeABCX(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim uposicion As Integer = e.MarginBounds.Top
        Dim ln As Integer = 0
        Dim MP As Boolean = False
        Dim A As Integer = 0
        Dim s1 As Integer = 1
        Dim q1 As Integer = 0

        ' The row font size in points. It sets both the row font and the row count below which a
        ' half-sheet layout is used.
        Dim CPI As Integer = My.Settings.TamañoFuente.SizeInPoints

        Try
            ' Builds the full bounds from the date of the Fecha picker and the time of the Hora
            ' picker.
            Dim fd1 As DateTime = New DateTime(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
            Dim fd2 As DateTime = New DateTime(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour, Hora2.Value.Minute, Hora2.Value.Second)
            ' Only purchases on account (CodTipoPago 2) go into the statement, labelled 'C.C.'. Their
            ' SaldoAnterior and SaldoFinal are 0 in the query and are worked out while printing.
            Cadena = " and (PagosProveedores.CodTipoPago = 2)" +
                     IIf(Proveedores.Text = "", "", " and (PagosProveedores.CodProveedor = " & Val(Proveedores.Text) & ")")
            ' The purchase part of the statement. Each purchase amount is Pago minus Vuelto, in a
            ' column named pago so that UNION lines it up with the payments' Pago.
            Dim Consulta As String = "Select Fecha, CodCompra as NroCompra, 'C.C.' as TipoPago, 0 as SaldoAnterior, (Pago-Vuelto) as pago, 0 as SaldoFinal, PagosProveedores.Observaciones as Nota " &
                                     "from ((PagosProveedores Left join TiposDePagos on PagosProveedores.CodTipoPago=TiposDePagos.Codigo) left join Documentos on PagosProveedores.CodTipoFactura=Documentos.Codigo)  where " &
                                     "(PagosProveedores.Fecha >=#" & fd1.ToString("MM/dd/yyyy HH:mm:ss") & "#) and " &
                                     "(PagosProveedores.Fecha <=#" & fd2.ToString("MM/dd/yyyy HH:mm:ss") & "#) " & Cadena & "  order by Fecha Asc"

            ' Unlike Cadena, this supplier condition is always added. With no supplier chosen,
            ' Val("") is 0, so only payments with CodProveedor 0 join the statement.
            Cadena2 = " and (CodProveedor = " & Val(Proveedores.Text) & ")"
            Dim Consulta2 As String = "Select FechaPago as Fecha, 'Pago' as NroCompra, TipoPago, SaldoAnterior, Pago, SaldoFinal, PagosDeudasProveedores.Observaciones as Nota " &
                                      "from PagosDeudasProveedores inner join Proveedores on ( Proveedores.codigo=PagosDeudasProveedores.CodProveedor) where " &
                                      "(PagosDeudasProveedores.FechaPago >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and " &
                                      "(PagosDeudasProveedores.FechaPago <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena2 &
                                      " order by Fecha Asc"
            ' UNION also drops rows that are identical in every column, so two equal purchases or
            ' payments at the same moment print once.
            Dim dbCommand = New OleDbCommand(Consulta & " UNION " & Consulta2, dbConnection)

            DeudasProveedoresdbDatatable.Clear()
            DeudasProveedoresdbAdapter.SelectCommand = dbCommand
            ' A is the number of rows to print. If the query fails, A stays 0 and the row loop
            ' prints nothing.
            DeudasProveedoresdbAdapter.Fill(DeudasProveedoresdbDatatable)
            MOk()
            A = DeudasProveedoresdbDatatable.Rows.Count
        Catch ex As Exception
            MsgBox(ex.Message)
            ActualizarBasedeDatosSQL(dbConnection)
        End Try

        ' q1 caps the rows per page and opt trims the usable height. Landscape allows 18 rows, and
        ' a full portrait sheet allows 30. Half-sheet mode uses half the page height and 9 rows
        ' when A is at most 20 minus CPI. For example, with CPI 8, ten rows fit the limit of 12,
        ' so Height becomes half the page height minus 15.
        Dim opt As Integer = 15
        If My.Settings.Apaisada Then
            q1 = 18 : opt = 50
        ElseIf My.Settings.MediaHoja Then
            If A <= 20 - CPI Then
                s1 = 2 : q1 = 9 : opt = 15
            Else
                q1 = 30 : opt = 50
            End If

        Else
            q1 = 30 : opt = 50
        End If
        Dim width As Integer = e.PageSettings.Bounds.Width - 15
        Dim Height As Integer = e.PageSettings.Bounds.Height / s1 - opt
        Dim bfont As Font = New Font("arial", 10, FontStyle.Bold)
        Dim brush As SolidBrush = New SolidBrush(Color.Black)
        Dim bfont7 As Font = New Font("arial", 7, FontStyle.Regular)
        Dim mfont As Font = New Font("arial", CPI, FontStyle.Regular)
        Dim bfont9 As Font = New Font("arial", 9, FontStyle.Bold)
        Dim bfont10 As Font = New Font("arial", 10, FontStyle.Regular)
        Dim printWidth As Integer
        Dim sfmt As StringFormat = New StringFormat()
        Dim alto1 As Single = mfont.GetHeight(e.Graphics)
        Dim alto2 As Single = bfont9.GetHeight(e.Graphics)
        MC = My.Settings.MC
        ' Converting to Integer rounds, so a 9-point font gives 4 (banker's rounding of 4.5). For
        ' example, with MC 40 and a 10-point font, printWidth is 200, and the columns sit at x
        ' 110, 170, 260, 370, 480 and 590.
        Dim mcc1 As Integer = mfont.SizeInPoints / 2
        printWidth = MC * mcc1
        Dim c2 As Integer = width / 2

        Try
            ' ln is a local set to 0 above, so this header block is drawn on every page, not just
            ' the first.
            If ln = 0 Then
                Dim MiImagen As Image = Nothing
                ' An image logo is read from ImagenLogo.tmp in the application folder and centred
                ' 300 by 100 at the top. The watermark matrix halves the alpha and adds 0.5 to
                ' red, green and blue, which draws a faded, lighter copy over the body area.
                If My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                    MiImagen = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")
                    If Not IsNothing(MiImagen) Then
                        e.Graphics.DrawImage(MiImagen, c2 - 150, 50, 300, 100)
                        If My.Settings.MarcadeAgua Then
                            Dim imageAttributes As New Imaging.ImageAttributes()
                            Dim points As Single()() = {New [Single]() {1, 0, 0, 0, 0},
                                    New [Single]() {0, 1, 0, 0, 0},
                                    New [Single]() {0, 0, 1, 0, 0},
                                    New [Single]() {0, 0, 0, 0.5F, 0},
                                    New [Single]() {0.5F, 0.5F, 0.5F, 0, 0}}
                            Dim colorMatrix As New Imaging.ColorMatrix(points)
                            imageAttributes.SetColorMatrix(colorMatrix, System.Drawing.Imaging.ColorMatrixFlag.[Default], System.Drawing.Imaging.ColorAdjustType.[Default])
                            Dim width1 As Integer = MiImagen.Width
                            Dim height1 As Integer = MiImagen.Height
                            Dim altop As Integer = e.PageBounds.Height / 6
                            e.Graphics.DrawImage(MiImagen, New Rectangle(40, altop + 150, width - 75, Height - altop - 250), 0, 0, width1, height1, _
                                                 GraphicsUnit.Pixel, imageAttributes)
                            imageAttributes.Dispose()
                        End If
                        MiImagen.Dispose()
                    End If
                ElseIf Not My.Settings.SeleccionLogo Then
                    ' The text logo is centred roughly, by shifting left half the string length
                    ' times the font size. Without a configured logo text and font, the program
                    ' name is drawn instead.
                    If Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then
                        Dim brush1 As Brush = New SolidBrush(My.Settings.ColorLogoFore)
                        e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, brush1, c2 - ((My.Settings.Logo.Length / 2) * My.Settings.FuenteLogo.SizeInPoints), 80)
                        brush1.Dispose()
                    Else
                        e.Graphics.DrawString(NOMBREPrograma, bfont, brush, c2 - ((NOMBREPrograma.Length / 2) * bfont.SizeInPoints), 100)
                        uposicion += alto1
                    End If
                End If
                Dim RazonSocial As String = "", Direccion As String = "", Localidad As String = "", Provincia As String = "", CodPostal As String = "", Telefono As String = "",
                    CondIVA As String = "", NroDeCUIT As String = "", NroIngresosBrutos As String = "", Email As String = "", Sucursal As String = "", DigitosInicioCodLocal As String = "",
                    DescripcionIVA As String = "", CodImpIVA As String = ""

                BuscarConfiguracionComercio(RazonSocial, Direccion, Localidad, Provincia, CodPostal, Telefono,
                    CondIVA, NroDeCUIT, NroIngresosBrutos, Email, Sucursal, DigitosInicioCodLocal, DescripcionIVA, CodImpIVA)

                ' Resets the vertical position to 40 for the right-hand header column, whatever
                ' the logo branch added.
                uposicion = 40
                If Not My.Settings.MatrizPuntosInforme Then
                    e.Graphics.DrawRectangle(Pens.Black, c2 - 15, 20, 25, 25)
                End If
                Dim coddoccaja As Byte = TipoDocImpreso
                DocumentosCajadbDataTable2.Clear()
                DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataTable2)
                ' The document letter is looked up by TipoDocImpreso. If no row matches or the
                ' column cannot be read, the box shows an empty character.
                DocRows = DocumentosCajadbDataTable2.Select("Codigo =" & coddoccaja)
                Dim TipoFactura As Char = Nothing
                If DocRows.Length > 0 Then
                    Try
                        TipoFactura = DocRows(0)("TipoFactura")
                    Catch
                    End Try
                Else
                    TipoFactura = Nothing
                End If
                e.Graphics.DrawString(TipoFactura, bfont, Brushes.Black, c2 - 10, uposicion - 15)
                ' c2 is reused from here on as the x position of the right-hand header column, 260
                ' points from the right edge.
                c2 = width - 260
                e.Graphics.DrawString("Cuenta Corriente N°:" & My.Settings.NCF & "-" & Proveedores.Text, bfont, brush, c2, uposicion)
                uposicion += alto2

                e.Graphics.DrawString("Caja Nº " & NroCaja & " Nro. Empleado: " & NroCodVendedor, bfont10, brush, c2, uposicion)
                uposicion += alto2

                e.Graphics.DrawString("Fecha: " & Format(Now, "dd/MM/yyyy") & "  Hora: " & Format(Now, "HH:mm:ss"), bfont10, brush, c2, uposicion)
                uposicion += alto2

                e.Graphics.DrawString("Nro CUIT:" & NroDeCUIT, bfont9, Brushes.Black, c2, uposicion)
                uposicion += alto2
                e.Graphics.DrawString("Ing. Brutos:" & NroIngresosBrutos, bfont9, Brushes.Black, c2, uposicion)
                uposicion += alto2
                e.Graphics.DrawString("Cond. IVA:" & CondIVA & " " & DescripcionIVA, bfont9, Brushes.Black, c2, uposicion)
                uposicion += alto2
                e.Graphics.DrawString("Página Nro:" & nroPagina & " Copia Nro: " & copias, bfont9, Brushes.Black, c2, uposicion)
                ' The left-hand business block starts again at 60, beside the right-hand column.
                uposicion = 60
                e.Graphics.DrawString(RazonSocial, bfont9, Brushes.Black, 35, uposicion)
                uposicion += alto2
                e.Graphics.DrawString(Direccion, bfont9, Brushes.Black, 35, uposicion)
                uposicion += alto2

                e.Graphics.DrawString("(" & CodPostal & ") " & Localidad & " " & Provincia, bfont9, Brushes.Black, 35, uposicion)
                uposicion += alto2
                e.Graphics.DrawString("Tél: " & Telefono, bfont9, Brushes.Black, 35, uposicion)
                uposicion += alto2

                e.Graphics.DrawString("Email: " & Email, bfont9, Brushes.Black, 35, uposicion)


                ' The boxes and the light-blue bands are drawn only when the dot-matrix report
                ' setting is off. The text is printed either way.
                If Not My.Settings.MatrizPuntosInforme Then
                    e.Graphics.DrawRectangle(Pens.Black, 20, 20, width - 40, 150)

                    e.Graphics.DrawRectangle(Pens.Black, 20, 170, width - 40, 60)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 230, width - 40, 60)
                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, 290, width - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, 290, width - 40, 20)

                    e.Graphics.FillRectangle(Brushes.LightBlue, 20, Height - 70, width - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, Height - 70, width - 40, 20)


                    e.Graphics.DrawRectangle(Pens.Black, 20, Height - 50, width - 40, 20)
                    e.Graphics.DrawRectangle(Pens.Black, 20, Height - 30, width - 40, 20)

                End If

                Dim NombreFantasia As String = "", Direccion1 As String = "", CondIVA1 As String = "",
                    NroDeCUIT1 As String = "", Saldo As String = "", FechaSaldo As String = "",
                    NombreContacto As String = "", Observaciones As String = "", CodPostal1 As String = "", DescripcionIVA1 As String = ""
                ' The supplier block appears only when a supplier is chosen. It reuses the
                ' business variables Localidad, Provincia, Telefono, Email and CodImpIVA, which
                ' from here on hold the supplier's values.
                If Proveedores.Text <> "" Then
                    BuscarProveedor(Proveedores.Text, NombreFantasia, Direccion1, Localidad, Provincia,
                                 Telefono, CondIVA1, NroDeCUIT1, Email, Saldo,
                             FechaSaldo, NombreContacto, Observaciones, DescripcionIVA1, CodImpIVA)


                    uposicion = 175
                    e.Graphics.DrawString("Proveedor: " & Proveedores.Text & " " & NombreFantasia, bfont10, brush, 35, uposicion)
                    uposicion += alto2
                    e.Graphics.DrawString(My.Settings.IT & ": " & NroDeCUIT1 & "  Cond. " & My.Settings.IVA & ": " & DescripcionIVA1, bfont10, brush, 35, uposicion)
                    uposicion += alto2
                    e.Graphics.DrawString("Domicilio: " & Direccion1 & "  Localidad: " & Localidad & " Provincia: " & Provincia, bfont10, brush, 35, uposicion)
                    uposicion += alto2
                    uposicion += alto2
                    uposicion += alto2

                End If
                ' Placed five lines below 175 whether or not the supplier block was printed.
                uposicion = 175 + 5 * alto2
                e.Graphics.DrawString("Fechas Incluidas:" & Format(Fecha1.Value, "dd/MM/yyyy") & " " & Format(Hora1.Value, "HH:mm:ss") &
                                " a " & Format(Fecha2.Value, "dd/MM/yyyy") & " " & Format(Hora2.Value, "HH:mm:ss"), bfont10, brush, 40, uposicion)

                e.Graphics.DrawString("Dranorex.com.ar", bfont7, brush, width - 150, Height - 10)


                ' The column titles sit inside the blue band at 290, and the row area starts below
                ' it at 320.
                uposicion = 290
                e.Graphics.DrawString("Fecha", bfont9, brush, 30, uposicion)
                e.Graphics.DrawString("Nro Compra", bfont9, brush, 10 + (printWidth / 2), uposicion)
                e.Graphics.DrawString("Tipo Pago", bfont9, brush, -30 + printWidth, uposicion)
                e.Graphics.DrawString("Compra", bfont9, brush, 60 + printWidth, uposicion)
                e.Graphics.DrawString("Pago", bfont9, brush, 170 + printWidth, uposicion)
                e.Graphics.DrawString("Saldo Final", bfont9, brush, 280 + printWidth, uposicion)
                e.Graphics.DrawString("Notas", bfont9, brush, 390 + printWidth, uposicion)
                uposicion += alto1
            End If

            Dim Fecha As Date

            Dim NC As String = ""
            Dim TP As String = ""
            Dim SC As Decimal = 0, P As Decimal = 0, SF As Decimal = 0
            Dim Nota As String = ""
            uposicion = 320

            ' Continues from the first row not printed on an earlier page.
            For od As Long = linea To A - 1
                Fecha = DeudasProveedoresdbDatatable.Rows(od)("Fecha").ToString

                NC = IIf(IsDBNull(DeudasProveedoresdbDatatable.Rows(od).Item("NroCompra").ToString), "", DeudasProveedoresdbDatatable.Rows(od).Item("NroCompra").ToString)
                TP = IIf(IsDBNull(DeudasProveedoresdbDatatable.Rows(od).Item("TipoPago").ToString), "", DeudasProveedoresdbDatatable.Rows(od).Item("TipoPago").ToString)


                SC = IIf(IsDBNull(DeudasProveedoresdbDatatable.Rows(od).Item("SaldoAnterior")), 0, DeudasProveedoresdbDatatable.Rows(od).Item("SaldoAnterior"))
                ' Read without a DBNull check, so a null amount throws and the catch below stops
                ' the printing.
                P = DeudasProveedoresdbDatatable.Rows(od)("Pago")
                SF = IIf(IsDBNull(DeudasProveedoresdbDatatable.Rows(od).Item("SaldoFinal")), 0, DeudasProveedoresdbDatatable.Rows(od).Item("SaldoFinal"))
                ' Notes are cut to their first 18 characters to fit the last column.
                Nota = IIf(IsDBNull(DeudasProveedoresdbDatatable.Rows(od)("Nota").ToString), "", Mid(DeudasProveedoresdbDatatable.Rows(od)("Nota").ToString, 1, 18))


                ' Reset for every row; the value that counts is set after the loop.
                e.HasMorePages = False
                ' Payment rows are highlighted and keep the SaldoFinal stored with them. Purchase
                ' rows get a balance of the running total plus the amount. For example, starting
                ' from 0, a purchase of 1000 gives 1000. A payment stored with final balance 400
                ' prints that figure and moves the total to 400. A following purchase of 250
                ' prints 650.
                If NC = "Pago" Then
                    e.Graphics.FillRectangle(Brushes.Yellow, 20, uposicion, width - 40, Math.Round(CDec(alto1), 0))
                Else
                    SC = TotalNeto

                    SF = TotalNeto + P

                End If
                If Not My.Settings.MatrizPuntosInforme Then e.Graphics.DrawRectangle(Pens.Black, 20, uposicion, width - 40, Math.Round(CDec(alto1), 0))
                e.Graphics.DrawString(Format(Fecha, "dd/MM/yyyy"), mfont, brush, 30, uposicion)

                e.Graphics.DrawString(NC, mfont, brush, 10 + (printWidth / 2), uposicion)
                e.Graphics.DrawString(TP, mfont, brush, -30 + printWidth, uposicion)

                ' Payments are printed negated under Pago, and purchases positive under Compra.
                If NC = "Pago" Then
                    e.Graphics.DrawString(Format(-P, "C" & D), mfont, brush, 170 + printWidth, uposicion)
                Else
                    e.Graphics.DrawString(Format(P, "C" & D), mfont, brush, 60 + printWidth, uposicion)
                End If
                e.Graphics.DrawString(Format(SF, "C" & D), mfont, brush, 280 + printWidth, uposicion)
                e.Graphics.DrawString(Nota, mfont, brush, 390 + printWidth, uposicion)
                ' The row's final balance becomes the running balance, so the next purchase row
                ' builds on it.
                TotalNeto = SF
                linea += 1
                ln += 1
                uposicion += alto1
                ' A page ends when rows remain and the next row position reaches Height - 75 or q1
                ' rows are on it; linea already points at the first row of the next page.
                If (uposicion >= Height - 75 Or ln >= q1) AndAlso linea < A Then MP = True : ln = 0 : e.Graphics.DrawString("Sigue en Pagina " & nroPagina + 1 & "...", bfont, brush, width - 160, Height - 47) : Exit For
            Next

            ' Runs once the last row has been printed: the balance resets for the next preview,
            ' and the supplier's stored balance is printed when it is above zero.
            uposicion = Height - 65
            If linea >= A Then
                TotalNeto = 0
                TotalIVA = 0
                uposicion = Height - 30
                If Proveedores.Text <> "" AndAlso SaldoProveedor(Proveedores.Text) > 0 Then
                    ' A comma decimal separator is replaced with a point before Val, because Val
                    ' stops at a comma and would drop the fraction.
                    e.Graphics.DrawString("Su Saldo en Cuenta Corriente es: " & Format(Val(SaldoProveedor(Proveedores.Text).ToString.Replace(",", ".")), "C" & D), bfont, brush, width - 460, uposicion)
                End If
            End If
            If linea >= A And copias < 1 Then
                copias = copias + 1
                linea = 0
                nroPagina = 1
                e.HasMorePages = True
            Else
                ' MP means the loop stopped with rows left, so another page is requested and its
                ' number goes up. Otherwise the paging fields go back to their starting values for
                ' the next print.
                If MP Then
                    e.HasMorePages = True
                    nroPagina = nroPagina + 1
                Else
                    e.HasMorePages = False
                    linea = 0
                    copias = 1
                    nroPagina = 1
                End If
            End If
        Catch ex As Exception
            ' Any drawing error ends the document after this page.
            e.HasMorePages = False
            MsgBox(ex.Message)
        End Try
        ' Fonts, brushes and the format object are created again on every page call and released
        ' here.
        bfont.Dispose() : brush.Dispose() : bfont7.Dispose() : mfont.Dispose()
        bfont9.Dispose() : bfont10.Dispose() : sfmt.Dispose()
    End Sub

    ''' <summary>
    ''' Fills supplier details by code. If the code is not found, the ByRef arguments keep the
    ''' values the caller passed. A null Email or Observaciones reads as an empty string; a null in
    ''' any other text column throws on conversion, the remaining fields are skipped and the error
    ''' is shown.
    ''' </summary>
    Sub BuscarProveedor(ByVal Codigo As Integer, ByRef Nombre As String, ByRef Domicilio As String, ByRef Localidad As String, ByRef Provincia As String, ByRef Telefono As String,
                        ByRef CondicionIVA As String, ByRef NroCUIT As String, ByRef Email As String, ByRef Saldo As String, ByRef FechaSaldo As String,
                        ByRef NombreContacto As String, ByRef Observaciones As String, ByRef Descripcion As String, ByRef CodImp As String)

        ' Reloads the whole Proveedores table on each call and sets Codigo as the key so Rows.Find
        ' can locate the row.
        Dim dbAdapter As New OleDb.OleDbDataAdapter("Select * from Proveedores order by codigo", dbConnection)
        Dim dbDataset As New DataSet
        Dim dbDatatable As New DataTable
        Dim dbDataRow As DataRow
        Try
            dbDatatable.Clear()
            dbAdapter.Fill(dbDatatable)
            Dim idColumn As DataColumn() = New DataColumn(1) {}
            idColumn(0) = dbDatatable.Columns("Codigo")
            dbDatatable.PrimaryKey = idColumn
            dbDataRow = dbDatatable.Rows.Find(Codigo)
            If Not dbDataRow Is Nothing Then
                Nombre = dbDataRow("Denominacion")
                Domicilio = dbDataRow("Domicilio")
                Localidad = dbDataRow("Localidad")
                Provincia = dbDataRow("Provincia")
                Telefono = dbDataRow("Telefono")
                CondicionIVA = dbDataRow("CondIVA")
                NroCUIT = dbDataRow("NroDeCUIT")
                Saldo = dbDataRow("Saldo")
                FechaSaldo = dbDataRow("FechaSaldo").ToString
                NombreContacto = dbDataRow("NombreContacto")
                Email = dbDataRow("Email").ToString
                Observaciones = dbDataRow("Observaciones").ToString

                '' Busco la descripcion del tipo de iva
                Dim dbAdapter1 As New OleDb.OleDbDataAdapter("Select * from IVAComprador order by codigo", dbConnection)
                Dim dbDatatable1 As New DataTable
                Dim dbDataRow1 As DataRow
                dbDatatable1.Clear()
                dbAdapter1.Fill(dbDatatable1)
                Dim idColumn1 As DataColumn() = New DataColumn(1) {}
                idColumn1(0) = dbDatatable1.Columns("Codigo")
                dbDatatable1.PrimaryKey = idColumn1
                ' The supplier's CondIVA code is looked up in IVAComprador to get the text
                ' description and tax code. If no row matches, both keep the caller's values.
                dbDataRow1 = dbDatatable1.Rows.Find(CondicionIVA)
                If Not IsNothing(dbDataRow1) Then
                    With dbDataRow1
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos Proveedores")
        End Try
    End Sub


    '' Busca en la tabla de configuraion del comercio
    Sub BuscarConfiguracionComercio(ByRef Razonsocial As String, ByRef Direccion As String, ByRef Localidad As String,
                    ByRef Provincia As String, ByRef CodPostal As String, ByRef Telefono As String,
                    ByRef CondIVA As String, ByRef NroDeCUIT As String, ByRef NroIngresosBrutos As String,
                    ByRef Email As String, ByRef Sucursal As String, ByRef DigitosInicioCodLocal As String, ByRef Descripcion As String, ByRef CodImp As String)
        ' Reloads ConfigComercio keyed on RazonSocial and looks for the row named NOMBRERegistro.
        ' If it is missing, every ByRef argument keeps the caller's value. A null in any column
        ' read without ToString throws, the remaining fields are skipped and the error is shown.
        Dim dbAdapter As New OleDb.OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
        Dim dbDataset As New DataSet
        Dim dbDatatable As New DataTable
        Dim dbDataRow As DataRow
        Try
            dbDatatable.Clear()
            dbAdapter.Fill(dbDatatable)
            Dim idColumn As DataColumn() = New DataColumn(1) {}
            idColumn(0) = dbDatatable.Columns("RazonSocial")
            dbDatatable.PrimaryKey = idColumn
            dbDataRow = dbDatatable.Rows.Find(NOMBRERegistro)
            If Not dbDataRow Is Nothing Then
                Razonsocial = dbDataRow("RazonSocial")
                Direccion = dbDataRow("Direccion")
                Localidad = dbDataRow("Localidad")
                Provincia = dbDataRow("Provincia")
                CodPostal = dbDataRow("CodPostal")
                Telefono = dbDataRow("Telefono")
                CondIVA = dbDataRow("CondIVA")
                NroDeCUIT = dbDataRow("NroDeCUIT")
                NroIngresosBrutos = dbDataRow("NroIngresosBrutos")
                Email = dbDataRow("Email")
                Sucursal = dbDataRow("Sucursal")
                DigitosInicioCodLocal = dbDataRow("DigitosInicioCodLocal").ToString

                '' Busco la descripcion del tipo de iva
                Dim dbAdapter1 As New OleDb.OleDbDataAdapter("Select * from IVAComprador order by Codigo", dbConnection)
                Dim dbDatatable1 As New DataTable
                Dim dbDataRow1 As DataRow
                dbDatatable1.Clear()
                dbAdapter1.Fill(dbDatatable1)
                Dim idColumn1 As DataColumn() = New DataColumn(1) {}
                idColumn1(0) = dbDatatable1.Columns("Codigo")
                dbDatatable1.PrimaryKey = idColumn1
                ' Looks up the business's CondIVA code in IVAComprador for the description and tax
                ' code that the header prints.
                dbDataRow1 = dbDatatable1.Rows.Find(CondIVA)
                If Not IsNothing(dbDataRow1) Then
                    With dbDataRow1
                        Descripcion = .Item("Descripcion").ToString
                        CodImp = .Item("CodImp")
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error en datos de Comercio")
        End Try
    End Sub


    ''' <summary>
    ''' Returns the value of the eleventh column, by position, of the supplier row with code
    ''' CodProveedor, reading null as 0. If the supplier is missing or the lookup fails, the
    ''' function ends without Return and yields the Decimal default of 0.
    ''' </summary>
    Public Function SaldoProveedor(ByVal CodProveedor As Integer) As Decimal

        Dim SaldoClie As Decimal
        Try
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)

            ' Sets Codigo as the key so Rows.Find can match the supplier code.
            Dim idColumn As DataColumn() = New DataColumn(1) {}
            idColumn(0) = ProveedoresdbDatatable.Columns("Codigo")
            ProveedoresdbDatatable.PrimaryKey = idColumn
            ProveedoresdbDataRow = ProveedoresdbDatatable.Rows.Find(CodProveedor)
            If Not IsNothing(ProveedoresdbDataRow) Then
                With ProveedoresdbDataRow

                    SaldoClie = If(Not IsDBNull(.Item(10)), CDec(.Item(10)), 0)
                    Return SaldoClie
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Exports the same merged statement to Excel, but with separate Compra and Pago columns.
    ''' Payments are negated, and zero fills the column that does not apply to each row type. No
    ''' running balance is calculated, so purchase rows keep SaldoFinal 0.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            CambiarCursor()

            Dim fd1 As DateTime = New DateTime(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
            Dim fd2 As DateTime = New DateTime(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour, Hora2.Value.Minute, Hora2.Value.Second)
            ' Builds the same purchase filter as the printed statement: on-account rows only,
            ' narrowed to the chosen supplier if there is one.
            Cadena = " and (PagosProveedores.CodTipoPago = 2)" +
                     IIf(Proveedores.Text = "", "", " and (PagosProveedores.CodProveedor = " & Val(Proveedores.Text) & ")")
            Dim Consulta As String = "Select Fecha, CodCompra as NroCompra, 'C.C.' as TipoPago, 0 as SaldoAnterior, (Pago-Vuelto) as Compra, 0 as Pago, 0 as SaldoFinal, PagosProveedores.Observaciones as Nota " &
                                     "from ((PagosProveedores Left join TiposDePagos on PagosProveedores.CodTipoPago=TiposDePagos.Codigo) left join Documentos on PagosProveedores.CodTipoFactura=Documentos.Codigo)  where " &
                                     "(PagosProveedores.Fecha >=#" & fd1.ToString("MM/dd/yyyy HH:mm:ss") & "#) and " &
                                     "(PagosProveedores.Fecha <=#" & fd2.ToString("MM/dd/yyyy HH:mm:ss") & "#) " & Cadena & "  order by Fecha Asc"

            ' As in the statement, an empty supplier becomes code 0, so the payments part then
            ' matches only CodProveedor 0.
            Cadena2 = " and (CodProveedor = " & Val(Proveedores.Text) & ")"
            Dim Consulta2 As String = "Select FechaPago as Fecha, 'Pago' as NroCompra, TipoPago, SaldoAnterior, 0 as Compra, -Pago as Pago, SaldoFinal, PagosDeudasProveedores.Observaciones as Nota from (PagosDeudasProveedores inner join Proveedores on ( Proveedores.codigo=pagosdeudasProveedores.CodProveedor)) where " &
                                      "(FechaPago >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and " &
                                      "(FechaPago <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena2 &
                                      " order by Fecha Asc"
            Dim dbCommand = New OleDbCommand(Consulta & " UNION " & Consulta2, dbConnection)

            ' Clearing before Fill keeps rows from earlier exports out of the sheet.
            dbDatatable.Clear()
            dbAdapter.SelectCommand = dbCommand
            dbAdapter.Fill(dbDatatable)
            MOk()

            GenerarExcelBD(dbDatatable)

        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
            ActualizarBasedeDatosSQL(dbConnection)
        End Try
    End Sub
End Class
