' Rebuilds the selected customer's current-account balance from the payment and sales tables,
' offers to write the corrected figure to Clientes, and can then print six listings. A button
' calls it only when the grid has rows, because the routine reads the grid's current row for a
' start date and the stored balance. The latest payment sets a cut-off date. Sales of payment type
' code 2 made on or after that date are added to the balance left by that payment. A percentage,
' from today's PrecioFactura against the recorded sale prices, then scales that balance for
' display. All printing reuses one PrintDocument, and the form fields Titulo, dbDataTable and
' linea_producto are set before each Print call.
Imports System.Data.OleDb
Partial Public Class DeudasClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands each page event of the ImprimirFacturaBCX job, with its arguments, to ImprimeABCX.
    ''' </summary>
    Private Sub ImprimirFacturaBCX_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirFacturaBCX.PrintPage
        ImprimeABCX(e)
    End Sub

    ''' <summary>
    ''' RecalcularImprimir reads the FechaSaldo and Saldo cells of the current row, so an empty grid
    ''' makes this button do nothing.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click


        If Not grdDataGrid.RowCount = 0 Then

            RecalcularImprimir()

        End If

    End Sub

    ''' <summary>
    ''' Runs in four stages: read the payment history, query the sales totals, compare and
    ''' optionally store the recomputed balance, then print. Any error ends in the single Catch
    ''' block, which closes the shared connection and shows the message. An UPDATE that already ran
    ''' is not undone.
    ''' </summary>
    Sub RecalcularImprimir()

        Try

            Dim FechaComienzo, FechaPago As Date

            ' A null FechaSaldo falls back to the current time. The value only appears in the
            ' first summary message and takes no part in the queries.
            If Not IsDBNull(grdDataGrid.CurrentRow.Cells("FechaSaldo").Value) Then
                FechaComienzo = grdDataGrid.CurrentRow.Cells("FechaSaldo").Value
            Else
                FechaComienzo = Now
            End If

            Dim Fecha_Actual As Date
            Fecha_Actual = Now

            ' Payments come newest first, so row 0 below is the most recent payment, which
            ' supplies the cut-off date and the balance left after it. OleDb parameters are
            ' positional, so every Add in this routine must follow the order of the question
            ' marks.
            Dim daAux As New OleDbDataAdapter("SELECT PagosDeudasClientes.FechaPago, PagosDeudasClientes.Pago, PagosDeudasClientes.SaldoAnterior, PagosDeudasClientes.SaldoFinal FROM PagosDeudasClientes WHERE(((PagosDeudasClientes.CodCliente) = ?)) ORDER by PagosDeudasClientes.FechaPago DESC", dbConnection)

            Dim dbAux As New DataTable

            ' Val reads the leading number in the code box. Text with no leading digits gives 0,
            ' so the queries then select only rows with customer code 0.
            daAux.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            Dim daAux2 As New OleDbDataAdapter("SELECT sum( PagosDeudasClientes.Pago) AS TotalPago FROM PagosDeudasClientes WHERE(PagosDeudasClientes.CodCliente = ?)", dbConnection)

            Dim dbAux2 As New DataTable
            daAux2.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            dbAux.Clear()
            ' Fill opens and closes dbConnection itself when the connection is closed, so none of
            ' the reads needs an explicit Open.
            daAux.Fill(dbAux)

            dbAux2.Clear()
            daAux2.Fill(dbAux2)

            Dim TotalPagoDeudas As Decimal

            ' TotalPagoDeudas takes the amount of the latest payment, not a sum. The summed total
            ' is in dbAux2.
            If dbAux.Rows.Count > 0 Then
                If Not IsDBNull(dbAux.Rows(0).Item("Pago")) Then
                    TotalPagoDeudas = dbAux.Rows(0).Item("Pago")
                Else
                    TotalPagoDeudas = 0
                End If
            End If


            ' With no payment rows, FechaPago keeps the Date default of 1 January of year 1, so
            ' every later date filter covers the whole history. A row with a null date uses 1
            ' January 2010 instead.
            If dbAux.Rows.Count > 0 Then
                If Not IsDBNull(dbAux.Rows(0).Item("FechaPago")) Then
                    FechaPago = dbAux.Rows(0).Item("FechaPago")
                Else
                    FechaPago = #1/1/2010#
                End If
            End If

            Dim SaldoFinalDeuda As Decimal

            ' The balance recorded after the latest payment is the base of the recomputed balance.
            ' It stays 0 when the customer has no payments.
            If dbAux.Rows.Count > 0 Then
                If Not IsDBNull(dbAux.Rows(0).Item("SaldoFinal")) Then
                    SaldoFinalDeuda = dbAux.Rows(0).Item("SaldoFinal")
                Else
                    SaldoFinalDeuda = 0
                End If
            End If

            ' Line-level listing for the first report. It takes history rows of sales by this
            ' customer paid with type code 2 and dated on or after the cut-off, newest sale first,
            ' in item order within each sale.
            Dim dbSumaBal3 As New OleDbDataAdapter("SELECT Historico.NroVenta, Historico.Fecha, Historico.Codbarras, Historico.Descripcion, Historico.Unidades, Historico.PrecioVenta FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa WHERE(((Historico.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ORDER BY Historico.Fecha DESC , Historico.NroVenta DESC , Historico.NroOrden", dbConnection)

            Dim dbSuma3 As New DataTable

            dbSumaBal3.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaPago
            dbSumaBal3.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            dbSumaBal3.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' Same filter, but each line is joined with Articulos to price its units at the
            ' current PrecioFactura. History lines whose bar code has no Articulos row drop out of
            ' this query and of every other Articulos join below.
            Dim dbSumaBal2 As New OleDbDataAdapter("SELECT  Pagos.CodVenta, Historico.CodBarras, Historico.PrecioVenta, Historico.Unidades, Articulos.PrecioFactura, (Historico.Unidades*Articulos.PrecioFactura) AS PrecioNuevo FROM Articulos INNER JOIN (Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta) ON Articulos.CodBarras = Historico.CodBarras WHERE(((Historico.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)

            Dim dbSuma2 As New DataTable

            dbSumaBal2.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaPago
            dbSumaBal2.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            dbSumaBal2.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' One row per sale, with the summed recorded price, units and repriced value. This
            ' table is printed as the third report.
            Dim dbSumaBal3a As New OleDbDataAdapter("SELECT Pagos.CodVenta, Sum(Historico.PrecioVenta) AS PrecioVenta, sum(Historico.Unidades) as SumaUnidades, Sum(Historico.Unidades*Articulos.PrecioFactura) AS PrecioNuevo FROM Articulos INNER JOIN (Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta) ON Articulos.CodBarras = Historico.CodBarras WHERE(((Historico.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?))  GROUP BY Pagos.CodVenta", dbConnection)

            Dim dbSuma3a As New DataTable

            dbSumaBal3a.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaPago
            dbSumaBal3a.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            dbSumaBal3a.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)


            Dim dbSumaBal2a As New OleDbDataAdapter("SELECT Pagos.CodVenta, Sum(Historico.PrecioVenta) AS PrecioVenta, sum(Historico.Unidades) as SumaUnidades, Sum(Historico.Unidades*Articulos.PrecioFactura) AS PrecioNuevo FROM Articulos INNER JOIN (Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta) ON Articulos.CodBarras = Historico.CodBarras WHERE(((Historico.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?))  GROUP BY Pagos.CodVenta", dbConnection)

            Dim dbSuma2a As New DataTable

            dbSumaBal2a.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaPago
            dbSumaBal2a.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            dbSumaBal2a.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)


            ' Single-row totals over the same set of lines. SumaDePrecioVenta and PrecioNuevo
            ' drive the percentage below. Summing an empty set gives one row of nulls, which the
            ' IsDBNull checks turn into zeros.
            Dim dbSumaBal1 As New OleDbDataAdapter("SELECT  Sum(Historico.PrecioVenta) AS SumaDePrecioVenta, Sum(Historico.Unidades) AS SumaDeUnidades, Sum(Historico.Unidades*Articulos.PrecioFactura) AS PrecioNuevo FROM Articulos INNER JOIN (Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta) ON Articulos.CodBarras = Historico.CodBarras where (((Historico.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)

            Dim dbSuma1 As New DataTable

            dbSumaBal1.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaPago
            dbSumaBal1.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            dbSumaBal1.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' Whole-history totals for type code 2. HAVING filters groups rather than rows, so no
            ' date limit applies. With no matching sales this grouped query returns no rows at
            ' all.
            Dim dbSumaBal As New OleDbDataAdapter("SELECT  Sum(Historico.PrecioVenta) AS SumaDePrecioTotalVenta, Sum(Historico.Unidades) AS SumaDeTotalUnidades, Sum(Historico.Unidades*Articulos.PrecioFactura) AS TotalPrecioNuevo FROM Articulos INNER JOIN (Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta) ON Articulos.CodBarras = Historico.CodBarras GROUP BY Pagos.CodTipoPago, Pagos.CodCliente HAVING (((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)

            Dim dbSuma As New DataTable

            dbSumaBal.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            dbSumaBal.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' Sums Pagos.TotalVenta directly rather than the history lines. This query covers all
            ' dates, and the next two split the same total at the cut-off with < and >=. For
            ' non-null dates, TotalVenta therefore equals TotalVenta2b plus TotalVenta2a.
            Dim dbSumaBal7 As New OleDbDataAdapter("SELECT  Sum(Pagos.TotalVenta) AS SumaTotalVenta, Sum(Pagos.CantArticulos) AS SumaDeTotalUnidades FROM Pagos where (((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)

            Dim dbSuma7 As New DataTable

            dbSumaBal7.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            dbSumaBal7.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            Dim dbSumaBal2b As New OleDbDataAdapter("SELECT  Sum(Pagos.TotalVenta) AS SumaTotalVenta, Sum(Pagos.CantArticulos) AS SumaDeTotalUnidades FROM Pagos where (((Pagos.Fecha)<?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)

            Dim dbSuma2b As New DataTable

            dbSumaBal2b.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaPago
            dbSumaBal2b.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            dbSumaBal2b.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            Dim dbSumaBal9 As New OleDbDataAdapter("SELECT  Sum(Pagos.TotalVenta) AS SumaTotalVenta, Sum(Pagos.CantArticulos) AS SumaDeTotalUnidades FROM Pagos where (((Pagos.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)

            Dim dbSuma9 As New DataTable

            dbSumaBal9.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaPago
            dbSumaBal9.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            dbSumaBal9.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            dbSuma3.Clear()

            dbSumaBal3.Fill(dbSuma3)

            dbSuma2.Clear()

            dbSumaBal2.Fill(dbSuma2)

            dbSuma2a.Clear()

            dbSumaBal2a.Fill(dbSuma2a)

            dbSuma3a.Clear()

            dbSumaBal3a.Fill(dbSuma3a)

            dbSuma1.Clear()

            dbSumaBal1.Fill(dbSuma1)

            dbSuma.Clear()

            dbSumaBal.Fill(dbSuma)

            dbSuma7.Clear()

            dbSumaBal7.Fill(dbSuma7)

            dbSuma2b.Clear()

            dbSumaBal2b.Fill(dbSuma2b)

            dbSuma9.Clear()

            dbSumaBal9.Fill(dbSuma9)

            ' PrecioCosto is the recorded selling total of the sales since the cut-off, and
            ' PrecioNuevo is the same units at today's PrecioFactura. Both come from dbSuma1, so
            ' they cover the same lines.
            Dim PrecioCosto As Decimal
            Dim PrecioNuevo As Decimal

            If dbSuma1.Rows.Count > 0 Then

                If Not IsDBNull(dbSuma1.Rows(0).Item("SumaDePrecioVenta")) Then
                    PrecioCosto = dbSuma1.Rows(0).Item("SumaDePrecioVenta")
                Else
                    PrecioCosto = 0
                End If

            End If

            If dbSuma1.Rows.Count > 0 Then

                If Not IsDBNull(dbSuma1.Rows(0).Item("PrecioNuevo")) Then
                    PrecioNuevo = dbSuma1.Rows(0).Item("PrecioNuevo")
                Else
                    PrecioNuevo = 0
                End If

            End If

            Dim TotalUnidadesVendidas As Integer

            If dbSuma1.Rows.Count > 0 Then

                If Not IsDBNull(dbSuma1.Rows(0).Item("SumaDeUnidades")) Then
                    TotalUnidadesVendidas = dbSuma1.Rows(0).Item("SumaDeUnidades")
                Else
                    TotalUnidadesVendidas = 0
                End If

            End If


            Dim TotalVenta As Decimal
            Dim TotalVenta2a As Decimal
            Dim TotalVenta2b As Decimal

            If dbSuma7.Rows.Count > 0 Then

                If Not IsDBNull(dbSuma7.Rows(0).Item("SumaTotalVenta")) Then
                    TotalVenta = dbSuma7.Rows(0).Item("SumaTotalVenta")
                Else
                    TotalVenta = 0
                End If

            End If

            If dbSuma2b.Rows.Count > 0 Then


                If Not IsDBNull(dbSuma2b.Rows(0).Item("SumaTotalVenta")) Then
                    TotalVenta2b = dbSuma2b.Rows(0).Item("SumaTotalVenta")
                Else
                    TotalVenta2b = 0
                End If

            End If

            ' TotalVenta2a, the sales since the cut-off, is the only Pagos sum that enters the
            ' recomputed balance.
            If dbSuma9.Rows.Count > 0 Then

                If Not IsDBNull(dbSuma9.Rows(0).Item("SumaTotalVenta")) Then
                    TotalVenta2a = dbSuma9.Rows(0).Item("SumaTotalVenta")
                Else
                    TotalVenta2a = 0
                End If

            End If

            Dim SaldoActual As Decimal

            ' The stored balance comes from the grid. A null Saldo cell fails the conversion to
            ' Decimal and is reported by the Catch block.
            SaldoActual = grdDataGrid.CurrentRow.Cells("Saldo").Value


            MsgBox("Total de Gastos : " & TotalVenta & " Total Pagado hasta la fecha " & FechaComienzo & " : " & TotalVenta2b & " Resta Pagar : " & TotalVenta2a + SaldoFinalDeuda)

            Dim SaldoNuevo As Decimal

            ' Recomputed balance is what was owed after the last payment plus what was bought
            ' since. Example: a last payment leaving 300 and later sales of 250 give 550.
            SaldoNuevo = TotalVenta2a + SaldoFinalDeuda

            Dim Porcentaje As Decimal

            ' Either sum being zero yields 0 percent, which also avoids dividing by zero. Example:
            ' PrecioNuevo 1200 against PrecioCosto 1000 gives (1.2 - 1) * 100 = 20.
            If PrecioNuevo = 0 Then

                Porcentaje = 0

            ElseIf PrecioCosto = 0 Then

                Porcentaje = 0

            Else

                Porcentaje = ((PrecioNuevo / PrecioCosto) - 1) * 100

            End If

            Dim SaldoNuevoPorCien As Decimal

            ' Applies the percentage to the recomputed balance: 550 at 20 percent gives 550 * 1.2
            ' = 660. This figure is only shown and is never stored.
            SaldoNuevoPorCien = SaldoNuevo * (Porcentaje / 100 + 1)

            ' Balances are compared at two decimals, so 550.004 and 550.00 count as equal and
            ' raise no prompt.
            If Not Math.Round(SaldoNuevo, 2) = Math.Round(SaldoActual, 2) Then


                Dim ActualizarSaldo As MsgBoxResult = MsgBox("¿Se ha encontrado un error en el Saldo, Desea actualizar el Saldo Original con el valor Correcto? : " & SaldoNuevo, MsgBoxStyle.YesNo)

                If ActualizarSaldo = MsgBoxResult.Yes Then

                    ' cmd is a shared command object, so its old parameters are cleared first. The
                    ' three new ones follow the placeholder order: new balance, note, customer
                    ' code.
                    cmd.CommandText = "UPDATE Clientes SET Saldo=?, Observaciones=?  WHERE Codigo =?"

                    cmd.Parameters.Clear()

                    cmd.Parameters.Add("@Saldo", OleDbType.Currency).Value = SaldoNuevo

                    ' The note records the correction time, taken before the queries ran, and the
                    ' seller number, in a 50-character parameter.
                    cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 50).Value = "Corregido el: " & Format(Fecha_Actual, "dd/MM/yy HH:mm:ss") & " por Emp. N°:" & NroCodVendedor

                    cmd.Parameters.Add("@Codigo", OleDbType.Integer).Value = Val(TCodigo.Text)
                    cmd.Connection = dbConnection

                    ' The connection is opened only around the UPDATE. If ExecuteNonQuery throws,
                    ' the Catch block closes it.
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()

                End If
            End If


            ' These calls run whether or not the balance was stored.
            CambiarCursor()

            CargarGrilla()

            MOk()

            ' The summary uses the recomputed balance even when the user declined to store it.
            MsgBox("Saldo en Cuenta Corriente: " & Math.Round(SaldoNuevo, 2) & " Porcentaje de Aumento: " & Math.Round(Porcentaje, 2) & "%  Nuevo Saldo Recalculado: " & Math.Round(SaldoNuevoPorCien, 2))

            Dim ImprimirHistorialYPagos As MsgBoxResult = MsgBox("¿Desea imprimir los listados de artículos adquiridos y pagos realizados por el cliente?, tenga en cuenta que puede insumir varias hojas. ¿Continuar?", MsgBoxStyle.YesNo)

            ' Answering No ends the routine after the balance work, with nothing printed.
            If ImprimirHistorialYPagos = MsgBoxResult.No Then

                Exit Sub

            End If

            ' Each report follows the same steps: a blocking message naming it, then Titulo,
            ' dbDataTable and linea_producto set, landscape orientation, the configured printer,
            ' and Print. Print runs the whole job before it returns, so replacing dbDataTable for
            ' the next report leaves the current one alone.
            MsgBox("Histórico de Artículos")

            Titulo = "Histórico de Artículos"

            dbDataTable = dbSuma3

            linea_producto = 0

            ImprimirPrecios.DefaultPageSettings.Landscape = True
            ImprimirPrecios.PrinterSettings.PrinterName = My.Settings.Impresora
            ImprimirPrecios.Print()


            MsgBox("Histórico de Artículos con Precios Nuevos")

            Titulo = "Histórico de Artículos con Precios Nuevos"

            dbDataTable = dbSuma2

            linea_producto = 0

            ImprimirPrecios.DefaultPageSettings.Landscape = True
            ImprimirPrecios.PrinterSettings.PrinterName = My.Settings.Impresora
            ImprimirPrecios.Print()

            MsgBox("Histórico de Pagos con Precios Nuevos")


            Titulo = "Histórico de Pagos con Precios Nuevos"

            dbDataTable = dbSuma3a

            linea_producto = 0

            ImprimirPrecios.DefaultPageSettings.Landscape = True
            ImprimirPrecios.PrinterSettings.PrinterName = My.Settings.Impresora
            ImprimirPrecios.Print()

            MsgBox("Saldo Total y Saldo Nuevo")


            Titulo = "Saldo Total y Saldo Nuevo"

            dbDataTable = dbSuma1

            linea_producto = 0

            ImprimirPrecios.DefaultPageSettings.Landscape = True
            ImprimirPrecios.PrinterSettings.PrinterName = My.Settings.Impresora
            ImprimirPrecios.Print()

            MsgBox("Pagos de Cuenta Corriente")


            Titulo = "Pagos de Cuenta Corriente"

            ' The fifth and sixth reports list the customer's payments newest first, and then the
            ' single summed payment total.
            dbDataTable = dbAux

            linea_producto = 0

            ImprimirPrecios.DefaultPageSettings.Landscape = True
            ImprimirPrecios.PrinterSettings.PrinterName = My.Settings.Impresora
            ImprimirPrecios.Print()

            MsgBox("Total de Pagos Cuenta Corriente")


            Titulo = "Total de Pagos Cuenta Corriente"

            dbDataTable = dbAux2

            linea_producto = 0

            ImprimirPrecios.DefaultPageSettings.Landscape = True
            ImprimirPrecios.PrinterSettings.PrinterName = My.Settings.Impresora
            ImprimirPrecios.Print()


        Catch ex As Exception

            ' Closing here covers a failure while the UPDATE had the connection open.
            dbConnection.Close()

            MsgBox(ex.Message)

        End Try



    End Sub

    ''' <summary>
    ''' Like the recalculation button, this one does nothing on an empty grid before it calls
    ''' RecalculaGuardar.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click

        If Not grdDataGrid.RowCount = 0 Then

            RecalculaGuardar()

        End If

    End Sub

End Class
