Imports System.Data.OleDb

Partial Public Class InformeDeCompras

    Private Function Valor(ByVal Dato As Object) As Decimal
        If IsDBNull(Dato) OrElse IsNothing(Dato) Then Return 0
        Return CDec(Dato)
    End Function

    ''' <summary>
    ''' Adds the till, seller and supplier filters that have a value, each with its parameter in the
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
        If Proveedor.Text <> "" Then
            Condicion &= " and CodProveedor = ?"
            cmd.Parameters.Add("@CodProveedor", OleDbType.Integer).Value = Val(Proveedor.Text)
        End If
        Return Condicion
    End Function

    ''' <summary>
    ''' Totals the purchases of the year, month or day chosen. Each purchase (number and till)
    ''' counts once for its subtotal, surcharges, discounts, returned containers and total; each
    ''' payment row adds Pago - Vuelto to cash (type 1), current account (type 2) or other payments.
    ''' The tax is the part of each bought line's price that its rate includes, and the C.C. row
    ''' totals the payments to the suppliers' current accounts (PagosDeudasProveedores). Type 6
    ''' payments and quotes (document 5) are left out.
    ''' </summary>
    Sub CargarInforme()
        Dim cmd As OleDbCommand
        Dim Compras As New HashSet(Of String)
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
            cmd.CommandText = "Select PagosProveedores.*, TiposDePagos.TiposDePago from (PagosProveedores Left join TiposDePagos on PagosProveedores.CodTipoPago=TiposDePagos.Codigo) where (PagosProveedores.Fecha >= ?) and (PagosProveedores.Fecha <= ?) and PagosProveedores.CodTipoPago <> 6 and PagosProveedores.CodTipoFactura <> 5" &
                              Filtros(cmd, "CodVendedor") & " order by Fecha, CodCompra"
            cmd.Connection = dbConnection
            PagosdbDatatable.Clear()
            PagosdbAdapter.SelectCommand = cmd
            PagosdbAdapter.Fill(PagosdbDatatable)
            For Each Fila As DataRow In PagosdbDatatable.Rows
                ' The purchase's amounts are repeated on each of its payment rows, so they are taken
                ' from its first row only.
                If Compras.Add(Fila("NroCaja") & "-" & Fila("CodCompra")) Then
                    SubTotal += Valor(Fila("Compra"))
                    Neto += Valor(Fila("TotalCompra"))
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
            cmd.CommandText = "Select PrecioCompra, TasaIVA from HistoricoCompras where (Fecha >= ?) and (Fecha <= ?) and TipoFactura <> '5'" & Filtros(cmd, "CodVendedor")
            cmd.Connection = dbConnection
            Dim HistoricoAdapter As New OleDbDataAdapter(cmd)
            HistoricoAdapter.Fill(Tabla)
            For Each Fila As DataRow In Tabla.Rows
                IVA += Valor(Fila("PrecioCompra")) - Valor(Fila("PrecioCompra")) / (1 + Valor(Fila("TasaIVA")) / 100)
            Next

            cmd = New OleDbCommand
            cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
            cmd.CommandText = "Select * from PagosDeudasProveedores where (FechaPago >= ?) and (FechaPago <= ?)" & Filtros(cmd, "CodEmpleado")
            cmd.Connection = dbConnection
            PagosDeudasProveedoresdbDatatable.Clear()
            PagosDeudasProveedoresdbAdapter.SelectCommand = cmd
            PagosDeudasProveedoresdbAdapter.Fill(PagosDeudasProveedoresdbDatatable)
            For Each Fila As DataRow In PagosDeudasProveedoresdbDatatable.Rows
                CC += Valor(Fila("Pago"))
            Next

            Total = Neto
            JrBtnNet20.Texto = "Informe de Compras  " & IIf(anual.Checked, "Año " & Dia1.Year, IIf(mensual.Checked, Format(Dia1, "MMMM yyyy"), Format(Dia1, "dd/MM/yyyy")))
            JrBtnNet2.Texto = Compras.Count
            JrBtnNet5.Texto = Format(SubTotal, "N" & D)
            JrBtnNet29.Texto = CantRecargos
            JrBtnNet28.Texto = Format(Recargos, "N" & D)
            JrBtnNet26.Texto = CantBonificaciones
            JrBtnNet25.Texto = Format(Bonificaciones, "N" & D)
            JrBtnNet23.Texto = CantDevoluciones
            JrBtnNet22.Texto = Format(Devoluciones, "N" & D)
            JrBtnNet36.Texto = Format(Neto, "C" & D)
            JrBtnNet38.Texto = Format(IVA, "C" & D)
            JrBtnNet7.Texto = CantEfectivo
            JrBtnNet8.Texto = Format(Efectivo, "N" & D)
            JrBtnNet10.Texto = CantCorriente
            JrBtnNet11.Texto = Format(Corriente, "N" & D)
            JrBtnNet13.Texto = CantOtros
            JrBtnNet14.Texto = Format(Otros, "N" & D)
            JrBtnNet33.Texto = PagosDeudasProveedoresdbDatatable.Rows.Count
            JrBtnNet30.Texto = Format(CC, "N" & D)
            MOk()
        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the purchase documents viewer on the period of the report, with the same till, seller
    ''' and supplier filters.
    ''' </summary>
    Sub verdetallecompras()
        CambiarCursor()
        VisorPagosCompras.Fecha1.Value = Dia1
        VisorPagosCompras.Fecha2.Value = Dia2
        VisorPagosCompras.Hora1.Value = Dia1
        VisorPagosCompras.Hora2.Value = Dia2
        VisorPagosCompras.Cajas.Text = Cajas.Text
        VisorPagosCompras.Vendedores.Text = Vendedores.Text
        VisorPagosCompras.Proveedores.Text = Proveedor.Text
        MOk()
        Dim result As MsgBoxResult = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If
        CambiarCursor()
        VisorPagosCompras.MdiParent = Principal
        VisorPagosCompras.Show()
        MOk()
    End Sub

    ''' <summary>
    ''' Opens the suppliers' payments viewer on the period of the report, for the supplier of the
    ''' filter.
    ''' </summary>
    Sub Verdetallesproveedores()
        CambiarCursor()
        VisorPagosProveedores.Fecha1.Value = Dia1
        VisorPagosProveedores.Fecha2.Value = Dia2
        VisorPagosProveedores.Hora1.Value = Dia1
        VisorPagosProveedores.Hora2.Value = Dia2
        VisorPagosProveedores.Proveedores.Text = Proveedor.Text
        MOk()
        Dim result As MsgBoxResult = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If
        CambiarCursor()
        VisorPagosProveedores.MdiParent = Principal
        VisorPagosProveedores.Show()
        MOk()
    End Sub

End Class
