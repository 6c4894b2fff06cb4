Imports System.Data.OleDb

Partial Public Class GraficoCompras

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
    ''' Fills Totales from the purchase payments (PagosProveedores) of the period, with the till,
    ''' seller and supplier filters, and draws one column per slot in Chart1. Montos sums Pago -
    ''' Vuelto and Cantidad counts the purchases (one paid in two ways counts once). Type 6
    ''' payments and quotes (document 5) are left out.
    ''' </summary>
    Sub CargarGrafico()
        Dim Tabla As New DataTable
        Dim cmd As OleDbCommand
        Dim Formato As String
        Dim Total As Double = 0
        Dim Contadas As New HashSet(Of String)
        Try
            CambiarCursor()
            CalcularPeriodo()
            For i As Integer = 0 To 30
                Totales(i) = 0
            Next
            cmd = New OleDbCommand("Select Fecha, CodCompra, NroCaja, Pago, Vuelto from PagosProveedores where (Fecha >= ?) and (Fecha <= ?) and CodTipoPago <> 6 and CodTipoFactura <> 5" &
                                   IIf(Cajas.Text = "", "", " and NroCaja = ?") & IIf(Vendedores.Text = "", "", " and CodVendedor = ?") & IIf(Proveedor.Text = "", "", " and CodProveedor = ?"), dbConnection)
            ' The ? markers bind by position, in the order the filters were added above.
            cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
            If Cajas.Text <> "" Then cmd.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = Val(Cajas.Text)
            If Vendedores.Text <> "" Then cmd.Parameters.Add("@CodVendedor", OleDbType.Integer).Value = Val(Vendedores.Text)
            If Proveedor.Text <> "" Then cmd.Parameters.Add("@CodProveedor", OleDbType.Integer).Value = Val(Proveedor.Text)
            Dim Adapter As New OleDbDataAdapter(cmd)
            Adapter.Fill(Tabla)
            For Each Fila As DataRow In Tabla.Rows
                Dim i As Integer = Casilla(CDate(Fila("Fecha")))
                If cantidad.Checked Then
                    If Contadas.Add(Fila("NroCaja") & "-" & Fila("CodCompra")) Then Totales(i) += 1
                Else
                    Totales(i) += IIf(IsDBNull(Fila("Pago")), 0, Fila("Pago")) - IIf(IsDBNull(Fila("Vuelto")), 0, Fila("Vuelto"))
                End If
            Next

            Formato = IIf(cantidad.Checked, "0", "C" & D)
            Chart1.ChartAreas.Clear()
            Chart1.Series.Clear()
            Chart1.Titles.Clear()
            Chart1.ChartAreas.Add(0)
            Chart1.Series.Add(0)
            Chart1.Titles.Add(IIf(montos.Checked, "Montos de Compras", "Cantidad de Compras") & " - " &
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
    ''' Opens the purchase documents viewer on the period of the chart, with the same till, seller
    ''' and supplier filters.
    ''' </summary>
    Sub Verdetalle()
        CambiarCursor()
        CalcularPeriodo()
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

End Class
