Imports System.Data.OleDb

Partial Public Class GraficoVentasPorProducto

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
    ''' Reads the sold lines (Historico) of the period for the product, seller, till and section
    ''' filters, quotes (document 5) left out, and fills per slot: units sold (Cantidad), amounts
    ''' (Montos), amounts minus cost (Ganancias), the mean unit price (Evolución), the change of that
    ''' mean against the first slot with sales (the % beside it) and each slot's share of the units
    ''' (the % beside Cantidad). The result is drawn in Chart1.
    ''' </summary>
    Sub CargarGrafico()
        Dim Tabla As New DataTable
        Dim cmd As OleDbCommand
        Dim Unidades(30) As Double
        Dim Costos(30) As Double
        Dim Formato As String
        Dim Base As Double = 0
        Dim Total As Double = 0
        Dim TotalUnidades As Double = 0
        Dim TotalPrecios As Double = 0
        Try
            CambiarCursor()
            If Producto.Text <> "" Then CargaArticulos()
            CargaCodSecciones()
            CalcularPeriodo()
            For i As Integer = 0 To 30
                Totales(i) = 0
                TotalesPrecios(i) = 0
                Porciento(i) = 0
            Next
            PorcientoFinal = 0
            cmd = New OleDbCommand("Select Fecha, Unidades, PrecioVenta, Costo from Historico where (Fecha >= ?) and (Fecha <= ?) and TipoFactura <> '5'" &
                                   IIf(Producto.Text = "", "", " and CodBarras = ?") & IIf(Vendedores.Text = "", "", " and CodVendedor = ?") &
                                   IIf(Cajas.Text = "", "", " and NroCaja = ?") & IIf(CodigoSeccion = "", "", " and CodSeccion = ?"), dbConnection)
            ' The ? markers bind by position, in the order the filters were added above.
            cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
            If Producto.Text <> "" Then cmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Producto.Text
            If Vendedores.Text <> "" Then cmd.Parameters.Add("@CodVendedor", OleDbType.Integer).Value = Val(Vendedores.Text)
            If Cajas.Text <> "" Then cmd.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = Val(Cajas.Text)
            If CodigoSeccion <> "" Then cmd.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = Val(CodigoSeccion)
            Dim Adapter As New OleDbDataAdapter(cmd)
            Adapter.Fill(Tabla)
            For Each Fila As DataRow In Tabla.Rows
                Dim i As Integer = Casilla(CDate(Fila("Fecha")))
                Dim Cant As Double = IIf(IsDBNull(Fila("Unidades")), 0, Fila("Unidades"))
                Unidades(i) += Cant
                TotalesPrecios(i) += IIf(IsDBNull(Fila("PrecioVenta")), 0, Fila("PrecioVenta"))
                Costos(i) += Cant * IIf(IsDBNull(Fila("Costo")), 0, Fila("Costo"))
            Next
            For i As Integer = 0 To Contador - 1
                TotalUnidades += Unidades(i)
                TotalPrecios += TotalesPrecios(i)
            Next
            For i As Integer = 0 To Contador - 1
                If montos.Checked Then
                    Totales(i) = TotalesPrecios(i)
                ElseIf Ganancias.Checked Then
                    Totales(i) = TotalesPrecios(i) - Costos(i)
                ElseIf Evolucion.Checked Or Porcentaje.Checked Then
                    Totales(i) = IIf(Unidades(i) = 0, 0, TotalesPrecios(i) / IIf(Unidades(i) = 0, 1, Unidades(i)))
                Else
                    Totales(i) = Unidades(i)
                End If
                If Porcentaje.Checked And Totales(i) <> 0 Then
                    If Base = 0 Then Base = Totales(i)
                    Porciento(i) = Totales(i) / Base - 1
                    PorcientoFinal = Porciento(i)
                ElseIf PorcentajeP.Checked And TotalUnidades <> 0 Then
                    Porciento(i) = Unidades(i) / TotalUnidades
                End If
                Total += Totales(i)
            Next
            If PorcentajeP.Checked Then PorcientoFinal = IIf(TotalUnidades = 0, 0, 1)
            If Evolucion.Checked Then Total = IIf(TotalUnidades = 0, 0, TotalPrecios / IIf(TotalUnidades = 0, 1, TotalUnidades))

            ' Percentages are kept as fractions; the % in the format multiplies them by 100.
            If Porcentaje.Checked Or PorcentajeP.Checked Then
                Formato = "% 0.00"
                Total = PorcientoFinal
            ElseIf cantidad.Checked Then
                Formato = "0.###"
            Else
                Formato = "C" & D
            End If
            Chart1.ChartAreas.Clear()
            Chart1.Series.Clear()
            Chart1.Titles.Clear()
            Chart1.ChartAreas.Add(0)
            Chart1.Series.Add(0)
            Chart1.Titles.Add(IIf(Producto.Text = "" Or DescripcionItem2 = "", "Ventas de todos los productos", "Ventas de " & DescripcionItem2) & " - " &
                              IIf(anual.Checked, "Año " & Dia1.Year, IIf(mensual.Checked, Format(Dia1, "MMMM yyyy"), Format(Dia1, "dd/MM/yyyy"))))
            Chart1.Titles(0).Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            For i As Integer = 0 To Contador - 1
                Dim Valor As Double = IIf(Porcentaje.Checked Or PorcentajeP.Checked, Porciento(i), Totales(i))
                Chart1.Series(0).Points.Add(Valor)
                Chart1.Series(0).Points(i).AxisLabel = Etiqueta(i)
                Chart1.Series(0).Points(i).Label = IIf(Valor = 0, "", Format(Valor, Formato))
            Next
            ' With Total checked the total of the period is drawn as one more column.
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
    ''' Opens the sold items viewer on the period of the chart, with the same product, till and
    ''' seller. Detalle makes the viewer take the section from this form when it loads.
    ''' </summary>
    Sub verdetalle()
        CambiarCursor()
        CalcularPeriodo()
        VisorDetallesVentas.Detalle = True
        VisorDetallesVentas.Fecha1.Value = Dia1
        VisorDetallesVentas.Fecha2.Value = Dia2
        VisorDetallesVentas.Hora1.Value = Dia1
        VisorDetallesVentas.Hora2.Value = Dia2
        VisorDetallesVentas.Producto.Text = Producto.Text
        VisorDetallesVentas.Cajas.Text = Cajas.Text
        VisorDetallesVentas.Vendedores.Text = Vendedores.Text
        MOk()
        Dim result As MsgBoxResult = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If
        CambiarCursor()
        VisorDetallesVentas.MdiParent = Principal
        VisorDetallesVentas.Show()
        MOk()
    End Sub

End Class
