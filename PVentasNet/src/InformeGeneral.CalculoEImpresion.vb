Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class InformeGeneral

    ''' <summary>
    ''' Aggregates and left-joined columns come back as DBNull when nothing matches, so null or
    ''' DBNull becomes 0 and anything else goes through CDec. For example, a Sum over no rows gives
    ''' 0, not an exception.
    ''' </summary>
    Private Function Valor(ByVal Dato As Object) As Decimal
        If IsDBNull(Dato) OrElse IsNothing(Dato) Then Return 0
        Return CDec(Dato)
    End Function

    ''' <summary>
    ''' Adds the period and the till, seller, customer, product and section filters that have a
    ''' value, each with its parameter in the same order. Quotes (document 5) are left out.
    ''' </summary>
    Private Function Filtros(ByVal cmd As OleDbCommand) As String
        ' The ? markers bind by position, so each condition is appended in the same order as its
        ' parameter. Dia1 and Dia2 are read here, so CargarInforme must set them before any query
        ' is built. Each query uses a new command, so its parameters are never added twice.
        Dim Condicion As String = " where (Historico.Fecha >= ?) and (Historico.Fecha <= ?) and Historico.TipoFactura <> '5'"
        cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
        cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
        If Cajas.Text <> "" Then
            Condicion &= " and Historico.NroCaja = ?"
            ' Val reads the leading number of the text, so "12abc" filters till 12 and text with
            ' no leading digits filters 0.
            cmd.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = Val(Cajas.Text)
        End If
        If Vendedores.Text <> "" Then
            Condicion &= " and Historico.CodVendedor = ?"
            cmd.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = Val(Vendedores.Text)
        End If
        If Clientes.Text <> "" Then
            Condicion &= " and Historico.CodCliente = ?"
            cmd.Parameters.Add("@CodCliente", OleDbType.SmallInt).Value = Val(Clientes.Text)
        End If
        If Producto.Text <> "" Then
            Condicion &= " and Historico.CodBarras = ?"
            ' The product code is compared as text, not through Val, so leading zeros and
            ' non-digit characters are kept.
            cmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Producto.Text
        End If
        If Seccion.Text <> "" Then
            ' The section is looked up by name in the list the combo shows; an unknown name
            ' matches no code.
            Dim CodigoSeccion As Integer = -1
            ' The match ignores case and the loop does not stop early, so if two sections share a
            ' name the last one wins. With no match, -1 stays and the query returns no lines.
            For Each Fila As DataRow In SeccionesdbDatatable.Rows
                If UCase(Fila("Seccion").ToString) = UCase(Seccion.Text) Then CodigoSeccion = Fila("Codigo")
            Next
            Condicion &= " and Historico.CodSeccion = ?"
            cmd.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = CodigoSeccion
        End If
        Return Condicion
    End Function

    ''' <summary>
    ''' Totals the sold lines (Historico) of the year, month or days chosen: sales, number of sales
    ''' (number and till), cost (unit cost by units), the mean markup over cost, what the sellers
    ''' earn (their Ganancia % of what they sold) and what is left. The grid shows the same by
    ''' seller.
    ''' </summary>
    Sub CargarInforme()
        Dim cmd As OleDbCommand
        Dim TotalVentas, TotalCostos, TotalPagos As Decimal
        Try
            CambiarCursor()
            ' Dia2 is the last second of the period, and both bounds are inclusive. For example,
            ' choosing March gives Dia1 = 1 March 00:00:00 and Dia2 = 31 March 23:59:59.
            If anual.Checked Then
                Dia1 = New Date(Año.Value.Year, 1, 1)
                Dia2 = Dia1.AddYears(1).AddSeconds(-1)
            ElseIf mensual.Checked Then
                Dia1 = New Date(Mes.Value.Year, Mes.Value.Month, 1)
                Dia2 = Dia1.AddMonths(1).AddSeconds(-1)
            Else
                ' In range mode, the whole day of DiaT2 is included. If DiaT2 is before DiaT1, the
                ' bounds cross and nothing is counted.
                Dia1 = DiaT1.Value.Date
                Dia2 = DiaT2.Value.Date.AddDays(1).AddSeconds(-1)
            End If

            cmd = New OleDbCommand
            ' An aggregate query with no group by returns exactly one row, so Rows(0) exists even
            ' when nothing matches. Cost is unit cost times units, while PrecioVenta is summed as
            ' stored.
            cmd.CommandText = "Select Sum(Historico.PrecioVenta) as Ventas, Sum(Historico.Costo * Historico.Unidades) as Costos from Historico" & Filtros(cmd)
            cmd.Connection = dbConnection
            SumaTotalDataTable.Clear()
            SumaTotalAdapter.SelectCommand = cmd
            SumaTotalAdapter.Fill(SumaTotalDataTable)
            TotalVentas = Valor(SumaTotalDataTable.Rows(0)("Ventas"))
            TotalCostos = Valor(SumaTotalDataTable.Rows(0)("Costos"))

            cmd = New OleDbCommand
            ' Each distinct pair of sale number and till is one operation, so the row count is the
            ' number of sales. The same NroVenta on two tills counts twice.
            cmd.CommandText = "Select distinct Historico.NroVenta, Historico.NroCaja from Historico" & Filtros(cmd)
            cmd.Connection = dbConnection
            TotalVentasDataTable.Clear()
            TotalVentasAdapter.SelectCommand = cmd
            TotalVentasAdapter.Fill(TotalVentasDataTable)

            cmd = New OleDbCommand
            ' The left join keeps lines whose seller is not in Vendedores, so they appear with
            ' empty name and Ganancia.
            cmd.CommandText = "Select Historico.CodVendedor as Vendedor, Vendedores.Nombre, Vendedores.Apellido, Sum(Historico.PrecioVenta) as Ventas, Sum(Historico.Costo * Historico.Unidades) as Costos, Vendedores.Ganancia " &
                              "from Historico left join Vendedores on Historico.CodVendedor = Vendedores.Codigo" & Filtros(cmd) &
                              " group by Historico.CodVendedor, Vendedores.Nombre, Vendedores.Apellido, Vendedores.Ganancia order by Historico.CodVendedor"
            cmd.Connection = dbConnection
            ' The table is rebuilt on each load because the Pago column is added after Fill.
            ' Adding it again to the old table would fail on the duplicate name.
            DataGridGanacias.DataSource = Nothing
            TotalVendedoresDataTable = New DataTable
            TotalVendedoresAdapter.SelectCommand = cmd
            TotalVendedoresAdapter.Fill(TotalVendedoresDataTable)
            TotalVendedoresDataTable.Columns.Add("Pago", GetType(Decimal))
            For Each Fila As DataRow In TotalVendedoresDataTable.Rows
                ' A seller's pay is their Ganancia percent of their sales, rounded to cents. For
                ' example, Ventas 1500 with Ganancia 10 gives 150.00, and a null Ganancia gives 0.
                Fila("Pago") = Math.Round(Valor(Fila("Ventas")) * Valor(Fila("Ganancia")) / 100, 2)
                TotalPagos += Fila("Pago")
            Next
            DataGridGanacias.DataSource = TotalVendedoresDataTable
            For Each Columna As DataGridViewColumn In DataGridGanacias.Columns
                ' Only money columns get the currency format, with D decimals. The seller code and
                ' names keep their default format.
                If Columna.Name = "Ventas" Or Columna.Name = "Costos" Or Columna.Name = "Pago" Then Columna.DefaultCellStyle.Format = "C" & D
            Next

            ' Total is the gross margin. For example, Ventas 1200 and Costos 1000 give Total 200
            ' and a markup of 200 * 100 / 1000 = 20.00 %.
            Total = TotalVentas - TotalCostos
            Ventas.Texto = Format(TotalVentas, "C" & D)
            Operaciones.Texto = TotalVentasDataTable.Rows.Count
            Costos.Texto = Format(TotalCostos, "C" & D)
            ' IIf evaluates both branches, so the inner IIf keeps the division from running with a
            ' zero divisor when cost is 0. The label then shows "0 %".
            Ganacias.Texto = IIf(TotalCostos = 0, "0", Format(Total * 100 / IIf(TotalCostos = 0, 1, TotalCostos), "0.00")) & " %"
            Pagos.Texto = Format(TotalPagos, "C" & D)
            GananciaNeta.Texto = Format(Total - TotalPagos, "C" & D)
            MOk()
        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' PrintPage only adds to linea_actual during a pass, so both counters are cleared before each
    ''' preview.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            linea_actual = 0
            pagina = 1
            ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirInforme
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The printer from settings is preselected in the dialog. On OK, the settings chosen there
    ''' replace it for this print.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirInforme
        ImprimirInforme.PrinterSettings.PrinterName = My.Settings.Impresora
        PrintDialog1.PrinterSettings = ImprimirInforme.PrinterSettings
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            linea_actual = 0
            pagina = 1
            ImprimirInforme.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirInforme.Print()
        End If
    End Sub

    ''' <summary>
    ''' Prints the title, the period and filters, the six totals and the rows by seller, in the
    ''' manner of the sales report. Each copy is printed whole on its own page.
    ''' </summary>
    Private Sub ImprimirInforme_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles ImprimirInforme.PrintPage
        Dim Fuente As New Font("arial", 10, FontStyle.Regular)
        Dim FuenteTitulo As New Font("arial", 12, FontStyle.Bold)
        ' Every vertical position is Alto times linea_actual, so this height sets the line spacing
        ' for the page.
        Dim Alto As Integer = Fuente.GetHeight(e.Graphics)

        ' The logo block runs only when the selected kind can be drawn. An image needs its file to
        ' exist, and text needs non-empty logo text. Otherwise the program name is printed.
        If (My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp")) Or (Not My.Settings.SeleccionLogo And My.Settings.Logo <> "") Then
            If My.Settings.SeleccionLogo Then
                ' The logo is drawn at (10, 10), scaled to 175 by 63 units.
                e.Graphics.DrawImage(Image.FromFile(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp"), 10, 10, 175, 63)
            ElseIf Not IsNothing(My.Settings.FuenteLogo) Then
                e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, New SolidBrush(My.Settings.ColorLogoFore), 10, 10)
            End If
            ' The logo area takes five lines before the title.
            linea_actual += 5
        Else
            linea_actual += 1
            e.Graphics.DrawString(NOMBREPrograma, FuenteTitulo, Brushes.Black, 5, Alto * linea_actual)
            linea_actual += 2
        End If
        e.Graphics.DrawString(JrBtnNet20.Texto, FuenteTitulo, Brushes.Black, 10, Alto * linea_actual)
        linea_actual += 2
        e.Graphics.DrawString("Período: " & Format(Dia1, "dd/MM/yyyy") & " al " & Format(Dia2, "dd/MM/yyyy") &
                              IIf(Cajas.Text = "", "", "   Caja: " & Cajas.Text) & IIf(Vendedores.Text = "", "", "   Vendedor: " & Vendedores.Text) &
                              IIf(Clientes.Text = "", "", "   Cliente: " & Clientes.Text) & IIf(Producto.Text = "", "", "   Producto: " & Producto.Text) &
                              IIf(Seccion.Text = "", "", "   Sección: " & Seccion.Text), Fuente, Brushes.Black, 10, Alto * linea_actual)
        linea_actual += 2
        ' Labels and values are paired by index, and the sixth value, GananciaNeta, is drawn in
        ' red.
        Dim Etiquetas() As Label = {Label1, Label6, Label7, Label8, Label10, Label9}
        Dim Datos() As JRBtnNets.JRBtnNet = {Ventas, Operaciones, Costos, Ganacias, Pagos, GananciaNeta}
        For i As Integer = 0 To 5
            e.Graphics.DrawString(Etiquetas(i).Text, Fuente, Brushes.Black, 10, Alto * linea_actual)
            e.Graphics.DrawString(Datos(i).Texto, Fuente, IIf(i = 5, Brushes.Red, Brushes.Black), 250, Alto * linea_actual)
            linea_actual += 1
        Next
        linea_actual += 1
        e.Graphics.DrawString("Vendedor", FuenteTitulo, Brushes.Black, 10, Alto * linea_actual)
        e.Graphics.DrawString("Ventas", FuenteTitulo, Brushes.Black, 300, Alto * linea_actual)
        e.Graphics.DrawString("Costos", FuenteTitulo, Brushes.Black, 420, Alto * linea_actual)
        e.Graphics.DrawString("Pago", FuenteTitulo, Brushes.Black, 540, Alto * linea_actual)
        linea_actual += 2
        ' The rows come from the table filled by the last CargarInforme, so the printout matches
        ' what the grid shows.
        For Each Fila As DataRow In TotalVendedoresDataTable.Rows
            e.Graphics.DrawString(Fila("Vendedor") & " " & Fila("Nombre").ToString & " " & Fila("Apellido").ToString, Fuente, Brushes.Black, 10, Alto * linea_actual)
            e.Graphics.DrawString(Format(Valor(Fila("Ventas")), "C" & D), Fuente, Brushes.Black, 300, Alto * linea_actual)
            e.Graphics.DrawString(Format(Valor(Fila("Costos")), "C" & D), Fuente, Brushes.Black, 420, Alto * linea_actual)
            e.Graphics.DrawString(Format(Valor(Fila("Pago")), "C" & D), Fuente, Brushes.Black, 540, Alto * linea_actual)
            linea_actual += 1
        Next

        ' The whole report fits one page; another page is asked for while copies are missing.
        If copias < ImprimirInforme.PrinterSettings.Copies And ImprimirInforme.PrintController.IsPreview Then
            copias += 1
            linea_actual = 0
            e.HasMorePages = True
        Else
            ' copias goes back to 1 so the next preview counts copies from the start. When
            ' printing to the printer, one pass ends the job.
            e.HasMorePages = False
            linea_actual = 0
            copias = 1
        End If
    End Sub

End Class
