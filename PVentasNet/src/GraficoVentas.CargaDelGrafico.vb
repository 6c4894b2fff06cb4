Imports System.Data.OleDb

Partial Public Class GraficoVentas

    ''' <summary>
    ''' Sets Dia1 and Dia2 to the whole period chosen (the year of Año, the month of Mes or the day
    ''' of Dia) and Contador to its number of slots: 12 months, the days of the month or 24 hours.
    ''' </summary>
    Sub CalcularPeriodo()
        If anual.Checked Then
            Dia1 = New Date(Año.Value.Year, 1, 1)
            Dia2 = Dia1.AddYears(1).AddSeconds(-1)
            Contador = 12
        ElseIf mensual.Checked Then
            Dia1 = New Date(Mes.Value.Year, Mes.Value.Month, 1)
            Dia2 = Dia1.AddMonths(1).AddSeconds(-1)
            Contador = Date.DaysInMonth(Dia1.Year, Dia1.Month)
        Else
            Dia1 = Dia.Value.Date
            Dia2 = Dia1.AddDays(1).AddSeconds(-1)
            Contador = 24
        End If
    End Sub

    ''' <summary>
    ''' Slot of a date in the period: the month (0 is ENE), the day (0 is the 1st) or the hour.
    ''' </summary>
    Function Casilla(ByVal Fecha As Date) As Integer
        If anual.Checked Then Return Fecha.Month - 1
        If mensual.Checked Then Return Fecha.Day - 1
        Return Fecha.Hour
    End Function

    Function Etiqueta(ByVal i As Integer) As String
        If anual.Checked Then Return Meses(i)
        If mensual.Checked Then Return CStr(i + 1)
        Return i & " hs"
    End Function

    ''' <summary>
    ''' Reads the payments of the period (Pagos for sales, PagosProveedores for purchases) with the
    ''' till, seller and customer filters. Type 6 payments and quotes (document 5) are left out.
    ''' </summary>
    Function LeerPagos(ByVal Compras As Boolean) As DataTable
        Dim Tabla As New DataTable
        Dim cmd As OleDbCommand
        If Compras Then
            cmd = New OleDbCommand("Select Fecha, CodCompra as Codigo, NroCaja, Pago, Vuelto from PagosProveedores where (Fecha >= ?) and (Fecha <= ?) and CodTipoPago <> 6 and CodTipoFactura <> 5" &
                                   IIf(Cajas.Text = "", "", " and NroCaja = ?") & IIf(Vendedores.Text = "", "", " and CodVendedor = ?"), dbConnection)
        Else
            cmd = New OleDbCommand("Select Fecha, CodVenta as Codigo, NroCaja, Pago, Vuelto from Pagos where (Fecha >= ?) and (Fecha <= ?) and CodTipoPago <> 6 and CodTipoFactura <> 5" &
                                   IIf(Cajas.Text = "", "", " and NroCaja = ?") & IIf(Vendedores.Text = "", "", " and CodVendedor = ?") & IIf(Clientes.Text = "", "", " and CodCliente = ?"), dbConnection)
        End If
        ' The ? markers bind by position, in the order the filters were added above.
        cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
        cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
        If Cajas.Text <> "" Then cmd.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = Val(Cajas.Text)
        If Vendedores.Text <> "" Then cmd.Parameters.Add("@CodVendedor", OleDbType.Integer).Value = Val(Vendedores.Text)
        If Not Compras And Clientes.Text <> "" Then cmd.Parameters.Add("@CodCliente", OleDbType.Integer).Value = Val(Clientes.Text)
        Dim Adapter As New OleDbDataAdapter(cmd)
        Adapter.Fill(Tabla)
        Return Tabla
    End Function

    ''' <summary>
    ''' Fills Totales for the chosen period and draws one column per slot in Chart1. Montos sums
    ''' Pago - Vuelto, Cantidad counts the sales (a sale paid in two ways counts once) and Ganacias
    ''' takes each slot's purchases away from its sales, which stay in TotalesVentas.
    ''' </summary>
    Sub CargarGrafico()
        Dim Formato As String
        Dim Total As Double = 0
        Dim Contadas As New HashSet(Of String)
        Try
            CambiarCursor()
            CalcularPeriodo()
            For i As Integer = 0 To 30
                Totales(i) = 0
                TotalesVentas(i) = 0
            Next
            For Each Fila As DataRow In LeerPagos(False).Rows
                Dim i As Integer = Casilla(CDate(Fila("Fecha")))
                If cantidad.Checked Then
                    If Contadas.Add(Fila("NroCaja") & "-" & Fila("Codigo")) Then Totales(i) += 1
                Else
                    TotalesVentas(i) += IIf(IsDBNull(Fila("Pago")), 0, Fila("Pago")) - IIf(IsDBNull(Fila("Vuelto")), 0, Fila("Vuelto"))
                    Totales(i) = TotalesVentas(i)
                End If
            Next
            If Ganacias.Checked Then
                For Each Fila As DataRow In LeerPagos(True).Rows
                    Dim i As Integer = Casilla(CDate(Fila("Fecha")))
                    Totales(i) -= IIf(IsDBNull(Fila("Pago")), 0, Fila("Pago")) - IIf(IsDBNull(Fila("Vuelto")), 0, Fila("Vuelto"))
                Next
            End If

            Formato = IIf(cantidad.Checked, "0", "C" & D)
            Chart1.ChartAreas.Clear()
            Chart1.Series.Clear()
            Chart1.Titles.Clear()
            Chart1.ChartAreas.Add(0)
            Chart1.Series.Add(0)
            Chart1.Titles.Add(IIf(montos.Checked, "Montos de Ventas", IIf(Ganacias.Checked, "Ganacias", "Cantidad de Ventas")) & " - " &
                              IIf(anual.Checked, "Año " & Dia1.Year, IIf(mensual.Checked, Format(Dia1, "MMMM yyyy"), Format(Dia1, "dd/MM/yyyy"))))
            Chart1.Titles(0).Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            For i As Integer = 0 To Contador - 1
                Chart1.Series(0).Points.Add(Totales(i))
                Chart1.Series(0).Points(i).AxisLabel = Etiqueta(i)
                Chart1.Series(0).Points(i).Label = IIf(Totales(i) = 0, "", Format(Totales(i), Formato))
                Total += Totales(i)
            Next
            ' With Total checked the sum of the period is drawn as one more column.
            If totalchk.Checked Then
                Chart1.Series(0).Points.Add(Total)
                Chart1.Series(0).Points(Contador).AxisLabel = "Total"
                Chart1.Series(0).Points(Contador).Label = Format(Total, Formato)
            End If
            JrBtnNet18.Texto = "Total: " & Format(Total, Formato)
            MOk()
        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sales documents viewer on the period of the chart, with the same till, seller and
    ''' customer filters.
    ''' </summary>
    Sub verdetalle()
        CambiarCursor()
        CalcularPeriodo()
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

End Class
