Imports System.Data.OleDb

Partial Public Class InformeDeVentas

    Private Function Valor(ByVal Dato As Object) As Decimal
        If IsDBNull(Dato) OrElse IsNothing(Dato) Then Return 0
        Return CDec(Dato)
    End Function

    ''' <summary>
    ''' Adds the till, seller and customer filters that have a value, each with its parameter in the
    ''' same order. Vendedor is the column holding the seller (CodVendedor or CodEmpleado).
    ''' </summary>
    Private Function Filtros(ByVal cmd As OleDbCommand, ByVal Vendedor As String) As String
        Dim Condicion As String = ""
        If Cajas.Text <> "" Then
            Condicion &= " and NroCaja = ?"
            cmd.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = Val(Cajas.Text)
        End If
        If Vendedores.Text <> "" Then
            Condicion &= " and " & Vendedor & " = ?"
            cmd.Parameters.Add("@CodVendedor", OleDbType.Integer).Value = Val(Vendedores.Text)
        End If
        If Clientes.Text <> "" Then
            Condicion &= " and CodCliente = ?"
            cmd.Parameters.Add("@CodCliente", OleDbType.Integer).Value = Val(Clientes.Text)
        End If
        Return Condicion
    End Function

    ''' <summary>
    ''' Totals the sales of the year, month or day chosen. Each sale (number and till) counts once
    ''' for its subtotal, surcharges, discounts, returned containers and total; each payment row
    ''' adds Pago - Vuelto to cash (type 1), current account (type 2) or other payments. The tax is
    ''' the part of each sold line's price that its rate includes, and the C.C. row totals the
    ''' current account payments of the customers (PagosDeudasClientes). Type 6 payments and quotes
    ''' (document 5) are left out.
    ''' </summary>
    Sub CargarInforme()
        Dim cmd As OleDbCommand
        Dim Ventas As New HashSet(Of String)
        Dim Tabla As New DataTable
        Dim SubTotal, Recargos, Bonificaciones, Devoluciones, Neto, Efectivo, Corriente, Otros, CC, IVA As Decimal
        Dim CantRecargos, CantBonificaciones, CantDevoluciones, CantEfectivo, CantCorriente, CantOtros As Integer
        Try
            CambiarCursor()
            If anual.Checked Then
                Dia1 = New Date(Año.Value.Year, 1, 1)
                Dia2 = Dia1.AddYears(1).AddSeconds(-1)
            ElseIf mensual.Checked Then
                Dia1 = New Date(Mes.Value.Year, Mes.Value.Month, 1)
                Dia2 = Dia1.AddMonths(1).AddSeconds(-1)
            Else
                Dia1 = Dia.Value.Date
                Dia2 = Dia1.AddDays(1).AddSeconds(-1)
            End If

            ' The ? markers bind by position: the two dates first, then the filters.
            cmd = New OleDbCommand
            cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
            cmd.CommandText = "Select Pagos.*, TiposDePagos.TiposDePago from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) where (Pagos.Fecha >= ?) and (Pagos.Fecha <= ?) and Pagos.CodTipoPago <> 6 and Pagos.CodTipoFactura <> 5" &
                              Filtros(cmd, "CodVendedor") & " order by Fecha, CodVenta"
            cmd.Connection = dbConnection
            PagosdbDatatable.Clear()
            PagosdbAdapter.SelectCommand = cmd
            PagosdbAdapter.Fill(PagosdbDatatable)
            For Each Fila As DataRow In PagosdbDatatable.Rows
                ' The sale's amounts are repeated on each of its payment rows, so they are taken
                ' from its first row only.
                If Ventas.Add(Fila("NroCaja") & "-" & Fila("CodVenta")) Then
                    SubTotal += Valor(Fila("Venta"))
                    Neto += Valor(Fila("TotalVenta"))
                    If Valor(Fila("Recargo")) <> 0 Then
                        CantRecargos += 1
                        Recargos += Valor(Fila("Recargo"))
                    End If
                    If Valor(Fila("Bonificacion")) <> 0 Then
                        CantBonificaciones += 1
                        Bonificaciones += Valor(Fila("Bonificacion"))
                    End If
                    If Valor(Fila("DevEnvases")) <> 0 Then
                        CantDevoluciones += 1
                        Devoluciones += Valor(Fila("DevEnvases"))
                    End If
                End If
                Select Case CInt(Valor(Fila("CodTipoPago")))
                    Case 1
                        CantEfectivo += 1
                        Efectivo += Valor(Fila("Pago")) - Valor(Fila("Vuelto"))
                    Case 2
                        CantCorriente += 1
                        Corriente += Valor(Fila("Pago")) - Valor(Fila("Vuelto"))
                    Case Else
                        CantOtros += 1
                        Otros += Valor(Fila("Pago")) - Valor(Fila("Vuelto"))
                End Select
            Next

            cmd = New OleDbCommand
            cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
            cmd.CommandText = "Select PrecioVenta, TasaIVA from Historico where (Fecha >= ?) and (Fecha <= ?) and TipoFactura <> '5'" & Filtros(cmd, "CodVendedor")
            cmd.Connection = dbConnection
            Dim HistoricoAdapter As New OleDbDataAdapter(cmd)
            HistoricoAdapter.Fill(Tabla)
            For Each Fila As DataRow In Tabla.Rows
                IVA += Valor(Fila("PrecioVenta")) - Valor(Fila("PrecioVenta")) / (1 + Valor(Fila("TasaIVA")) / 100)
            Next

            cmd = New OleDbCommand
            cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
            cmd.CommandText = "Select * from PagosDeudasClientes where (FechaPago >= ?) and (FechaPago <= ?)" & Filtros(cmd, "CodEmpleado")
            cmd.Connection = dbConnection
            PagosDeudasClientesdbDatatable.Clear()
            PagosDeudasClientesdbAdapter.SelectCommand = cmd
            PagosDeudasClientesdbAdapter.Fill(PagosDeudasClientesdbDatatable)
            For Each Fila As DataRow In PagosDeudasClientesdbDatatable.Rows
                CC += Valor(Fila("Pago"))
            Next

            Total = Neto
            JrBtnNet20.Texto = "Informe de Ventas  " & IIf(anual.Checked, "Año " & Dia1.Year, IIf(mensual.Checked, Format(Dia1, "MMMM yyyy"), Format(Dia1, "dd/MM/yyyy")))
            OperacionesVentas.Texto = Ventas.Count
            TotalVentas.Texto = Format(SubTotal, "N" & D)
            NroRecargos.Texto = CantRecargos
            TotalRecargos.Texto = Format(Recargos, "N" & D)
            NroBon.Texto = CantBonificaciones
            TotalBon.Texto = Format(Bonificaciones, "N" & D)
            NroDev.Texto = CantDevoluciones
            TotalDev.Texto = Format(Devoluciones, "N" & D)
            TotalNeto.Texto = Format(Neto, "C" & D)
            TotalIVA.Texto = Format(IVA, "C" & D)
            NroEfect.Texto = CantEfectivo
            TotalEfect.Texto = Format(Efectivo, "N" & D)
            NroCorr.Texto = CantCorriente
            TotalCorr.Texto = Format(Corriente, "N" & D)
            NroOtros.Texto = CantOtros
            TotalOtros.Texto = Format(Otros, "N" & D)
            NroCC.Texto = PagosDeudasClientesdbDatatable.Rows.Count
            TotalCC.Texto = Format(CC, "N" & D)
            MOk()
        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sales documents viewer on the period of the report, with the same till, seller and
    ''' customer filters.
    ''' </summary>
    Sub verdetalleventas()
        CambiarCursor()
        VisorPagosVentas.Fecha1.Value = Dia1
        VisorPagosVentas.Fecha2.Value = Dia2
        VisorPagosVentas.Hora1.Value = Dia1
        VisorPagosVentas.Hora2.Value = Dia2
        VisorPagosVentas.Cajas.Text = Cajas.Text
        VisorPagosVentas.Vendedores.Text = Vendedores.Text
        VisorPagosVentas.Clientes.Text = Clientes.Text
        MOk()
        Dim result As MsgBoxResult = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If
        CambiarCursor()
        VisorPagosVentas.MdiParent = Principal
        VisorPagosVentas.Show()
        MOk()
    End Sub

    ''' <summary>
    ''' Opens the customers' current account viewer on the period of the report, for the customer
    ''' of the filter.
    ''' </summary>
    Sub verdettalleclientes()
        CambiarCursor()
        VisorPagosClientes.Fecha1.Value = Dia1
        VisorPagosClientes.Fecha2.Value = Dia2
        VisorPagosClientes.Hora1.Value = Dia1
        VisorPagosClientes.Hora2.Value = Dia2
        VisorPagosClientes.Clientes.Text = Clientes.Text
        MOk()
        Dim result As MsgBoxResult = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If
        CambiarCursor()
        VisorPagosClientes.MdiParent = Principal
        VisorPagosClientes.Show()
        MOk()
    End Sub

End Class
