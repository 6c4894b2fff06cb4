' Reprices a credit customer's recent purchases at current article prices, then rebuilds their
' balance and can write it back. RecalculaGuardar uses the newest payment to set a cutoff date and
' a carried balance, then sums the sales made since that date. It compares the result with the
' balance shown in the grid and, once the user confirms, updates Clientes, then each Historico
' line, then each Pagos sale, in that order. ImprimirPrecios_PrintPage prints dbDataTable as a
' grid of cells over as many pages as needed, using the form-level counter linea_producto to
' resume where the previous page stopped. Two small handlers export the grid and clear the note
' box.
Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class DeudasClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The customer comes from TCodigo and the stored balance from the grid's current row. The
    ''' shared cmd and dbConnection are reused, and the connection is opened and closed around each
    ''' write. Any exception closes the connection and shows its message, but writes that already
    ''' ran are kept, so a failure partway through the loops leaves some rows repriced and others
    ''' not.
    ''' </summary>
    Public Sub RecalculaGuardar()
        Try
            Dim Porcentaje As Decimal
            Dim NuevoSaldo As Decimal
            Dim SaldoOriginal As Decimal
            Dim TotalVenta As Decimal
            Dim SumaDeUnidades As Integer
            Dim FechaPago, Fechabase As Date
            Dim PagoRealizado As Decimal
            Dim SumaPagos As Decimal
            Dim SaldoCuentaCorriente As Decimal
            Dim FechaUltimoPago As Date
            Dim TotalPagos As Decimal
            Dim SaldoActual As Decimal
            Dim SaldoFinal As Decimal
            Dim SaldoRecalculado As Decimal
            Dim DaUltimoPago As OleDbDataAdapter
            Dim DtUltimoPago As DataTable
            Dim DaTotalPagado As OleDbDataAdapter
            Dim DtTotalPagado As DataTable
            Dim DaDetalle As OleDbDataAdapter
            Dim DtDetalle As DataTable
            Dim DaArticulos As OleDbDataAdapter
            Dim DtArticulos As DataTable
            Dim DaVentas As OleDbDataAdapter
            Dim DtVentas As DataTable
            Dim DaVentas2 As OleDbDataAdapter
            Dim DtVentas2 As DataTable
            Dim DaSumas As OleDbDataAdapter
            Dim DtSumas As DataTable
            Dim DaTotales As OleDbDataAdapter
            Dim DtTotales As DataTable
            Dim DaTotalVenta As OleDbDataAdapter
            Dim DtTotalVenta As DataTable
            Dim DaPagosAnteriores As OleDbDataAdapter
            Dim DtPagosAnteriores As DataTable
            Dim DaPagosPosteriores As OleDbDataAdapter
            Dim DtPagosPosteriores As DataTable

            ' With no FechaSaldo the current time is used. Fechabase only appears in a message,
            ' never in a query or a stored note.
            If Not IsDBNull(grdDataGrid.CurrentRow.Cells("FechaSaldo").Value) Then
                Fechabase = CType(grdDataGrid.CurrentRow.Cells("FechaSaldo").Value, Date)
            Else
                Fechabase = Now
            End If
            ' A single timestamp is taken once, so every Observaciones note written in one run
            ' carries the same time.
            FechaPago = Now
            ' Rows come newest first, so Rows(0) is the latest payment. Its FechaPago becomes the
            ' cutoff for every sale query and its SaldoFinal becomes the carried balance.
            DaUltimoPago = New OleDbDataAdapter("SELECT PagosDeudasClientes.FechaPago, PagosDeudasClientes.Pago, PagosDeudasClientes.SaldoAnterior, PagosDeudasClientes.SaldoFinal FROM PagosDeudasClientes WHERE(((PagosDeudasClientes.CodCliente) = ?)) ORDER by PagosDeudasClientes.FechaPago DESC", dbConnection)
            DtUltimoPago = New DataTable
            ' Val reads the leading number of the text box: "12abc" gives 12 and non-numeric text
            ' gives 0, which then matches customer code 0.
            DaUltimoPago.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' A single row holding the sum of every payment by the customer. TotalPago is DBNull
            ' when they have none.
            DaTotalPagado = New OleDbDataAdapter("SELECT sum( PagosDeudasClientes.Pago) AS TotalPago FROM PagosDeudasClientes WHERE(((PagosDeudasClientes.CodCliente) = ?))", dbConnection)
            DtTotalPagado = New DataTable
            DaTotalPagado.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            DtUltimoPago.Clear()
            DaUltimoPago.Fill(DtUltimoPago)
            DtTotalPagado.Clear()
            DaTotalPagado.Fill(DtTotalPagado)

            ' When the customer has no payments, these three blocks are skipped and the variables
            ' keep their defaults. FechaUltimoPago stays at Date's minimum value, so the ">="
            ' filters below take every sale, and SaldoCuentaCorriente stays 0.
            If DtUltimoPago.Rows.Count > 0 Then
                If Not IsDBNull(DtUltimoPago.Rows(0).Item("Pago")) Then
                    PagoRealizado = CType(DtUltimoPago.Rows(0).Item("Pago"), Decimal)
                Else
                    PagoRealizado = 0
                End If
            End If

            If DtUltimoPago.Rows.Count > 0 Then
                If Not IsDBNull(DtUltimoPago.Rows(0).Item("FechaPago")) Then
                    FechaUltimoPago = CType(DtUltimoPago.Rows(0).Item("FechaPago"), Date)
                Else
                    ' This fixed date is used only when a payment row exists but its FechaPago is
                    ' null.
                    FechaUltimoPago = #1/1/2010#
                End If
            End If

            If DtUltimoPago.Rows.Count > 0 Then
                If Not IsDBNull(DtUltimoPago.Rows(0).Item("SaldoFinal")) Then
                    SaldoCuentaCorriente = CType(DtUltimoPago.Rows(0).Item("SaldoFinal"), Decimal)
                Else
                    SaldoCuentaCorriente = 0
                End If
            End If


            ' Each sale query below uses the same filter: the cutoff date, payment type 2 and this
            ' customer. Their results therefore describe the same set of sales.
            DaDetalle = New OleDbDataAdapter("SELECT Historico.NroVenta, Historico.Fecha, Historico.Codbarras, Historico.Descripcion, Historico.Unidades, Historico.PrecioVenta FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa WHERE(((Historico.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ORDER BY Historico.Fecha DESC , Historico.NroVenta DESC , Historico.NroOrden", dbConnection)
            DtDetalle = New DataTable
            DaDetalle.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaUltimoPago
            DaDetalle.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            DaDetalle.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' One row per sold line, with PrecioNuevo = Unidades × the article's current
            ' PrecioFactura. For example, 3 units at a PrecioFactura of 40 gives 120. The inner
            ' join to Articulos drops lines whose barcode is not in Articulos.
            DaArticulos = New OleDbDataAdapter("SELECT  Pagos.CodVenta, Historico.CodBarras, Historico.PrecioVenta, Historico.Unidades, Articulos.PrecioFactura, (Historico.Unidades*Articulos.PrecioFactura) AS PrecioNuevo FROM Articulos INNER JOIN (Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta) ON Articulos.CodBarras = Historico.CodBarras WHERE(((Historico.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)
            DtArticulos = New DataTable
            DaArticulos.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaUltimoPago
            DaArticulos.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            DaArticulos.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' Same filter as above, grouped per sale, giving each sale's original PrecioVenta
            ' total beside its repriced total.
            DaVentas = New OleDbDataAdapter("SELECT Pagos.CodVenta, Sum(Historico.PrecioVenta) AS PrecioVenta, sum(Historico.Unidades) as SumaUnidades, Sum(Historico.Unidades*Articulos.PrecioFactura) AS PrecioNuevo FROM Articulos INNER JOIN (Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta) ON Articulos.CodBarras = Historico.CodBarras WHERE(((Historico.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?))  GROUP BY Pagos.CodVenta", dbConnection)
            DtVentas = New DataTable
            DaVentas.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaUltimoPago
            DaVentas.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            DaVentas.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' Same SQL as DaVentas. The Pagos update loop is driven by this table.
            DaVentas2 = New OleDbDataAdapter("SELECT Pagos.CodVenta, Sum(Historico.PrecioVenta) AS PrecioVenta, sum(Historico.Unidades) as SumaUnidades, Sum(Historico.Unidades*Articulos.PrecioFactura) AS PrecioNuevo FROM Articulos INNER JOIN (Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta) ON Articulos.CodBarras = Historico.CodBarras WHERE(((Historico.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?))  GROUP BY Pagos.CodVenta", dbConnection)
            DtVentas2 = New DataTable
            DaVentas2.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaUltimoPago
            DaVentas2.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            DaVentas2.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' A single row of grand totals over the filtered lines. Each sum is DBNull when no
            ' line matches, and the reads below treat that as 0.
            DaSumas = New OleDbDataAdapter("SELECT  Sum(Historico.PrecioVenta) AS SumaDePrecioVenta, Sum(Historico.Unidades) AS SumaDeUnidades, Sum(Historico.Unidades*Articulos.PrecioFactura) AS PrecioNuevo FROM Articulos INNER JOIN (Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta) ON Articulos.CodBarras = Historico.CodBarras where (((Historico.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)
            DtSumas = New DataTable
            DaSumas.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaUltimoPago
            DaSumas.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            DaSumas.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' Totals across all dates. The type and customer filter sits in HAVING, applied after
            ' grouping.
            DaTotales = New OleDbDataAdapter("SELECT  Sum(Historico.PrecioVenta) AS SumaDePrecioTotalVenta, Sum(Historico.Unidades) AS SumaDeTotalUnidades, Sum(Historico.Unidades*Articulos.PrecioFactura) AS TotalPrecioNuevo FROM Articulos INNER JOIN (Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta) ON Articulos.CodBarras = Historico.CodBarras GROUP BY Pagos.CodTipoPago, Pagos.CodCliente HAVING (((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)
            DtTotales = New DataTable
            DaTotales.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            DaTotales.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            DaTotalVenta = New OleDbDataAdapter("SELECT  Sum(Pagos.TotalVenta) AS SumaTotalVenta, Sum(Pagos.CantArticulos) AS SumaDeTotalUnidades FROM Pagos where (((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)
            DtTotalVenta = New DataTable
            DaTotalVenta.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            DaTotalVenta.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' Sales strictly before the cutoff. DaPagosPosteriores takes those on or after it, so
            ' the two split every sale that has a Fecha.
            DaPagosAnteriores = New OleDbDataAdapter("SELECT  Sum(Pagos.TotalVenta) AS SumaTotalVenta, Sum(Pagos.CantArticulos) AS SumaDeTotalUnidades FROM Pagos where (((Pagos.Fecha)<?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)
            DtPagosAnteriores = New DataTable
            DaPagosAnteriores.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaUltimoPago
            DaPagosAnteriores.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            DaPagosAnteriores.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            DaPagosPosteriores = New OleDbDataAdapter("SELECT  Sum(Pagos.TotalVenta) AS SumaTotalVenta, Sum(Pagos.CantArticulos) AS SumaDeTotalUnidades FROM Pagos where (((Pagos.Fecha)>=?) and ((Pagos.CodTipoPago) = ?) And ((Pagos.CodCliente) = ?)) ", dbConnection)
            DtPagosPosteriores = New DataTable
            DaPagosPosteriores.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaUltimoPago
            DaPagosPosteriores.SelectCommand.Parameters.Add("@CodTipoPago", OleDbType.Integer).Value = 2
            DaPagosPosteriores.SelectCommand.Parameters.Add("@CodClientes", OleDbType.Integer).Value = Val(TCodigo.Text)

            ' Fill opens and closes the connection on its own when it is closed, so no explicit
            ' Open is needed for these reads.
            DtDetalle.Clear()
            DaDetalle.Fill(DtDetalle)
            DtArticulos.Clear()
            DaArticulos.Fill(DtArticulos)
            DtVentas2.Clear()
            DaVentas2.Fill(DtVentas2)
            DtVentas.Clear()
            DaVentas.Fill(DtVentas)
            DtSumas.Clear()
            DaSumas.Fill(DtSumas)
            DtTotales.Clear()
            DaTotales.Fill(DtTotales)
            DtTotalVenta.Clear()
            DaTotalVenta.Fill(DtTotalVenta)
            DtPagosAnteriores.Clear()
            DaPagosAnteriores.Fill(DtPagosAnteriores)
            DtPagosPosteriores.Clear()
            DaPagosPosteriores.Fill(DtPagosPosteriores)

            ' Aggregate queries normally return one row, and DBNull sums fall back to 0, so an
            ' empty sale set leaves SaldoOriginal, NuevoSaldo and SumaDeUnidades at 0.
            If DtSumas.Rows.Count > 0 Then
                If Not IsDBNull(DtSumas.Rows(0).Item("SumaDePrecioVenta")) Then
                    SaldoOriginal = CType(DtSumas.Rows(0).Item("SumaDePrecioVenta"), Decimal)
                Else
                    SaldoOriginal = 0
                End If
            End If

            If DtSumas.Rows.Count > 0 Then
                If Not IsDBNull(DtSumas.Rows(0).Item("PrecioNuevo")) Then
                    NuevoSaldo = CType(DtSumas.Rows(0).Item("PrecioNuevo"), Decimal)
                Else
                    NuevoSaldo = 0
                End If
            End If

            If DtSumas.Rows.Count > 0 Then
                If Not IsDBNull(DtSumas.Rows(0).Item("SumaDeUnidades")) Then
                    SumaDeUnidades = CType(DtSumas.Rows(0).Item("SumaDeUnidades"), Integer)
                Else
                    SumaDeUnidades = 0
                End If
            End If

            If DtTotalVenta.Rows.Count > 0 Then
                If Not IsDBNull(DtTotalVenta.Rows(0).Item("SumaTotalVenta")) Then
                    TotalVenta = CType(DtTotalVenta.Rows(0).Item("SumaTotalVenta"), Decimal)
                Else
                    TotalVenta = 0
                End If
            End If

            If DtPagosAnteriores.Rows.Count > 0 Then
                If Not IsDBNull(DtPagosAnteriores.Rows(0).Item("SumaTotalVenta")) Then
                    SumaPagos = CType(DtPagosAnteriores.Rows(0).Item("SumaTotalVenta"), Decimal)
                Else
                    SumaPagos = 0
                End If
            End If

            If DtPagosPosteriores.Rows.Count > 0 Then
                If Not IsDBNull(DtPagosPosteriores.Rows(0).Item("SumaTotalVenta")) Then
                    TotalPagos = CType(DtPagosPosteriores.Rows(0).Item("SumaTotalVenta"), Decimal)
                Else
                    TotalPagos = 0
                End If
            End If

            ' A DBNull Saldo cell fails this cast, and the Catch below reports the error.
            SaldoActual = CType(grdDataGrid.CurrentRow.Cells("Saldo").Value, Decimal)


            ' "Resta Pagar" is the carried balance plus sales since the cutoff, the same value
            ' assigned to SaldoFinal next. A carried 500 plus 300 of new sales shows 800.
            MsgBox("Total de Gastos : " & TotalVenta & " Total Pagado hasta la fecha " & Fechabase & " : " & SumaPagos & " Resta Pagar : " & TotalPagos + SaldoCuentaCorriente)
            SaldoFinal = TotalPagos + SaldoCuentaCorriente
            ' Porcentaje is the percentage rise of repriced over original totals. With
            ' SaldoOriginal 1000 and NuevoSaldo 1150 it is (1.15 - 1) × 100 = 15, so a SaldoFinal
            ' of 800 becomes 920. Either total being 0 gives 0 %, which avoids dividing by zero
            ' and leaves the balance unchanged.
            If NuevoSaldo = 0 Then
                Porcentaje = 0
            ElseIf SaldoOriginal = 0 Then
                Porcentaje = 0
            Else
                Porcentaje = (NuevoSaldo / SaldoOriginal - 1) * 100
            End If
            SaldoRecalculado = SaldoFinal * (Porcentaje / 100 + 1)
            ' Both values are rounded to two decimals, so differences below a cent do not raise
            ' the prompt: 800.004 and 800.001 compare equal.
            If Round(SaldoFinal, 2) <> Round(SaldoActual, 2) Then
                Select Case MsgBox("¿Se ha encontrado un error en el Saldo, Desea actualizar el Saldo Original con el valor Correcto? : " & SaldoFinal, MsgBoxStyle.YesNo)
                    Case MsgBoxResult.Yes
                        ' The correction stores the plain SaldoFinal, without repricing.
                        ' Parameters bind by position, so the order of the Adds must follow the
                        ' order of the "?" marks.
                        cmd.CommandText = "UPDATE Clientes SET Saldo=?, Observaciones=?  WHERE Codigo =?"
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@Saldo", OleDbType.Currency).Value = SaldoFinal
                        cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 50).Value = "Corregido el: " + Format(FechaPago, "dd/MM/yy HH:mm:ss") + " por Emp. N°:" & NroCodVendedor
                        cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(TCodigo.Text)
                        cmd.Connection = dbConnection
                        dbConnection.Open()
                        cmd.ExecuteNonQuery()
                        dbConnection.Close()
                        ' After the grid refreshes, the method goes on to the recalculation prompt
                        ' whether or not the correction was accepted.
                        CambiarCursor()
                        CargarGrilla()
                        MOk()
                    Case MsgBoxResult.No
                End Select
            End If
            MsgBox("Saldo en Cuenta Corriente: " & Round(SaldoFinal, 2) & " Porcentaje de Aumento: " & Round(Porcentaje, 2) & "%  Nuevo Saldo Recalculado: " & Round(SaldoRecalculado, 2))
            ' Answering No ends the method before any repricing write, though a correction
            ' accepted above stays saved.
            Select Case MsgBox("¿Desea Actualizar la Base de datos, si no esta seguro de lo que implica esta función, primero realice un Back Up de seguridad de la base de datos. ¿ Continuar con la actualización ?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.No
                    Exit Sub
                Case MsgBoxResult.Yes
            End Select

            ' Overwrites the balance with SaldoRecalculado, replacing any correction just written.
            cmd.CommandText = "UPDATE Clientes SET Saldo=?, Observaciones=?  WHERE Codigo =?"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@Saldo", OleDbType.Currency).Value = SaldoRecalculado
            cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 50).Value = "Recalculado el: " + Format(FechaPago, "dd/MM/yy HH:mm:ss") + " por Emp. N°:" & NroCodVendedor
            cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(TCodigo.Text)
            cmd.Connection = dbConnection
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()


            ' Each repriced line updates the Historico rows that match both its sale number and
            ' barcode. The SQL itself multiplies Unidades by PrecioFactura for PrecioVenta. When a
            ' barcode appears twice in one sale, each pass updates both rows with the same values.
            For i As Integer = 0 To DtArticulos.Rows.Count - 1
                cmd.CommandText = "UPDATE Historico SET  PrecioUnitario = ? , PrecioVenta= Historico.Unidades * ?, Observaciones=?  WHERE Historico.NroVenta = ? AND Historico.CodBarras = ?"
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@PrecioUnitario", OleDbType.Currency).Value = CType(DtArticulos.Rows(i).Item("PrecioFactura"), Decimal)
                cmd.Parameters.Add("@PrecioVenta", OleDbType.Currency).Value = CType(DtArticulos.Rows(i).Item("PrecioFactura"), Decimal)
                cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 50).Value = "Recalculado el: " + Format(FechaPago, "dd/MM/yy HH:mm:ss") + " por Emp. N°:" & NroCodVendedor
                cmd.Parameters.Add("@NroVenta", OleDbType.Integer).Value = Val(DtArticulos.Rows(i).Item("CodVenta"))
                ' The barcode is bound as text of up to 13 characters, taken as read from the
                ' query row.
                cmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = DtArticulos.Rows(i).Item("CodBarras")
                cmd.Connection = dbConnection
                dbConnection.Open()
                cmd.ExecuteNonQuery()
                dbConnection.Close()
            Next
            ' One UPDATE per sale. TotalVenta and Pago change by the difference between that sale's
            ' repriced and original sums from the grouped query.
            For i As Integer = 0 To DtVentas2.Rows.Count - 1
                ' Each sale's Pago and TotalVenta change by that sale's repriced sum minus its
                ' original sum. A sale whose lines totalled 200 and now reprice to 230 gets +30.
                ' The Pagos filter only matches on CodVenta.
                cmd.CommandText = "UPDATE Pagos SET  Pago = TotalVenta + ? , TotalVenta = TotalVenta + ?  WHERE Pagos.CodVenta =?"
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@Pago", OleDbType.Currency).Value = CType(DtVentas2.Rows(i).Item("PrecioNuevo"), Decimal) - CType(DtVentas2.Rows(i).Item("PrecioVenta"), Decimal)
                cmd.Parameters.Add("@TotalVenta", OleDbType.Currency).Value = CType(DtVentas2.Rows(i).Item("PrecioNuevo"), Decimal) - CType(DtVentas2.Rows(i).Item("PrecioVenta"), Decimal)
                cmd.Parameters.Add("@CodVenta", OleDbType.Integer).Value = Val(DtVentas2.Rows(i).Item("CodVenta"))
                cmd.Connection = dbConnection
                dbConnection.Open()
                cmd.ExecuteNonQuery()
                dbConnection.Close()
            Next

            ' Refreshes the grid so it shows the new balance.
            CambiarCursor()
            CargarGrilla()
            MOk()

            MsgBox("Proceso Completo")
        Catch ex As Exception
            ' Close is also called when the connection is already closed, which ADO.NET allows
            ' without error.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Each call draws one page: a title, a header row of column names, and then data rows starting
    ''' at linea_producto. Cells are 190 wide and 20 high, and the column name and cell text are
    ''' centred in each. linea_producto is never reset here, so it must point at the first row to
    ''' print when printing starts.
    ''' </summary>
    Private Sub ImprimirPrecios_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirPrecios.PrintPage
        Dim PosX As Integer = 10
        Dim AnchoCelda As Integer
        Dim PosY As Integer = 10
        AnchoCelda = 190
        Dim AltoCelda As Integer = 20
        Dim Format As New StringFormat
        Format.Alignment = StringAlignment.Center
        Format.LineAlignment = StringAlignment.Center

        Try
            Dim FontTitulo = New Font(FontFamily.GenericSansSerif, 12, FontStyle.Regular)
            ' The title box starts at PosX and spans the full page width, so the title is centred
            ' across the page.
            Dim ContenidoTitulo = New Rectangle(PosX, PosY, e.PageBounds.Width, AltoCelda)
            e.Graphics.DrawString(Titulo, FontTitulo, Brushes.DarkBlue, ContenidoTitulo, Format)
            FontTitulo.Dispose()

            PosY = 30
            PosX = 10
            For h As Integer = 0 To dbDataTable.Columns.Count - 1
                Dim Fonttitle = New Font(FontFamily.GenericSansSerif, 12, FontStyle.Regular)
                Dim Contenidotitle = New Rectangle(PosX, PosY, AnchoCelda, AltoCelda)
                Format.Alignment = StringAlignment.Center
                Format.LineAlignment = StringAlignment.Center
                ' When the MatrizPuntosInforme setting is true, cell borders are skipped and only
                ' the text is drawn.
                If My.Settings.MatrizPuntosInforme = False Then e.Graphics.DrawRectangle(Pens.Black, Contenidotitle)
                e.Graphics.DrawString(dbDataTable.Columns(h).ColumnName.ToString, Fonttitle, Brushes.DarkBlue, Contenidotitle, Format)
                Fonttitle.Dispose()
                PosX += 190
            Next


            PosY = 50
            PosX = 10
            ' Data starts at y = 50, below the title at 10 and the header at 30.
            For i As Integer = linea_producto To dbDataTable.Rows.Count - 1
                For j As Integer = 0 To dbDataTable.Columns.Count - 1
                    Dim Font = New Font(FontFamily.GenericSansSerif, 12, FontStyle.Regular)
                    Dim Contenido = New Rectangle(PosX, PosY, AnchoCelda, AltoCelda)
                    Format.Alignment = StringAlignment.Center
                    Format.LineAlignment = StringAlignment.Center
                    If My.Settings.MatrizPuntosInforme = False Then e.Graphics.DrawRectangle(Pens.Black, Contenido)
                    e.Graphics.DrawString(dbDataTable.Rows(i).Item(j).ToString(), Font, Brushes.Black, Contenido, Format)
                    Font.Dispose()
                    PosX += 190
                Next j
                PosX = 10
                PosY += 20
                ' Advancing the form-level counter here lets the next PrintPage call pick up at
                ' the first row not yet printed.
                linea_producto += 1
                ' A page ends once PosY reaches MarginBounds.Bottom while rows remain. With a
                ' bottom of 1000, rows start at 50 and step by 20, so PosY reaches 1010 after 48
                ' rows and the page closes there.
                If PosY >= e.MarginBounds.Bottom AndAlso linea_producto <= dbDataTable.Rows.Count - 1 Then
                    PosY = 10
                    e.HasMorePages = True
                    Exit For
                End If

                ' After the last row, HasMorePages is set to false so printing stops. If
                ' dbDataTable has no rows, the loop never runs and HasMorePages keeps its default
                ' of false.
                If linea_producto > dbDataTable.Rows.Count - 1 Then
                    PosY = 10
                    e.HasMorePages = False
                    Exit For
                End If
            Next i
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Passes the whole grid to GenerarExcel for export.
        GenerarExcel(grdDataGrid)
    End Sub

    Private Sub Borrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Borrar.Click
        ' Only the note box is cleared; nothing in the database changes.
        Nota.Text = ""
    End Sub

End Class
