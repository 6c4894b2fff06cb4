Imports System.Data.OleDb

Partial Public Class RanquingVentas

    ''' <summary>
    ''' Clears every filter, sets the period to the whole of today and charts the first ten rows.
    ''' Each tab page is shown before its controls are written, as in the other filter screens.
    ''' </summary>
    Public Sub Limpiar()
        TabControl1.TabPages(0).Show()
        Hora1.Value = Today
        Hora2.Value = Today.AddDays(1).AddSeconds(-1)
        Fecha1.Value = Today
        Fecha2.Value = Today
        Venta.Text = ""

        TabControl1.TabPages(1).Show()
        Producto.Text = ""
        Rubro.Text = ""
        Marca.Text = ""
        Envase.Text = ""
        Descripcion.Text = ""
        Operador.Text = ""
        ValorStock.Text = ""
        Seccion.Text = ""
        StockMinCheck.Checked = False

        TabControl1.TabPages(2).Show()
        Proveedor.Text = ""
        Clientes.Text = ""
        Vendedores.Text = ""
        Cajas.Text = ""
        TipoPago.Text = ""
        TipoFacturaODocumento.Text = ""
        TabControl1.TabPages(0).Show()
        If serie.Value = 0 Then serie.Value = 10
    End Sub

    ''' <summary>
    ''' Adds one condition per filter that has a value, each with its parameter in the same order,
    ''' and returns the conditions. Quotes (document 5) are left out unless a document is chosen.
    ''' </summary>
    Function Filtros(ByVal cmd As OleDbCommand) As String
        Dim Condicion As String = ""
        If Venta.Text <> "" Then
            Condicion &= " and Historico.NroVenta = ?"
            cmd.Parameters.Add("@NroVenta", OleDbType.Integer).Value = Val(Venta.Text)
        End If
        If Producto.Text <> "" Then
            Condicion &= " and Historico.CodBarras = ?"
            cmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Producto.Text
        End If
        If CodigoSeccion <> "" Then
            Condicion &= " and Articulos.CodSeccion = ?"
            cmd.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = Val(CodigoSeccion)
        End If
        If Rubro.Text <> "" Then
            Condicion &= " and Rubros.Rubro = ?"
            cmd.Parameters.Add("@Rubro", OleDbType.WChar, 60).Value = Rubro.Text
        End If
        If Marca.Text <> "" Then
            Condicion &= " and Marcas.Marca = ?"
            cmd.Parameters.Add("@Marca", OleDbType.WChar, 60).Value = Marca.Text
        End If
        If Envase.Text <> "" Then
            Condicion &= " and Envases.Envase = ?"
            cmd.Parameters.Add("@Envase", OleDbType.WChar, 30).Value = Envase.Text
        End If
        If Descripcion.Text <> "" Then
            Condicion &= " and Articulos.Descripcion = ?"
            cmd.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
        End If
        ' The operator goes into the text only when it is one of the six comparisons.
        If ValorStock.Text <> "" And Array.IndexOf(New String() {"=", "<>", "<", "<=", ">", ">="}, Operador.Text) >= 0 Then
            Condicion &= " and Articulos.Stock " & Operador.Text & " ?"
            cmd.Parameters.Add("@Stock", OleDbType.Double).Value = Val(ValorStock.Text)
        End If
        If StockMinCheck.Checked Then Condicion &= " and Articulos.Stock <= Articulos.StockMinimo"
        If Proveedor.Text <> "" Then
            Condicion &= " and Articulos.CodProveedor = ?"
            cmd.Parameters.Add("@CodProveedor", OleDbType.SmallInt).Value = Val(Proveedor.Text)
        End If
        If Clientes.Text <> "" Then
            Condicion &= " and Historico.CodCliente = ?"
            cmd.Parameters.Add("@CodCliente", OleDbType.SmallInt).Value = Val(Clientes.Text)
        End If
        If Vendedores.Text <> "" Then
            Condicion &= " and Historico.CodVendedor = ?"
            cmd.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = Val(Vendedores.Text)
        End If
        If Cajas.Text <> "" Then
            Condicion &= " and Historico.NroCaja = ?"
            cmd.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = Val(Cajas.Text)
        End If
        If TipoFacturaODocumento.Text <> "" Then
            Condicion &= " and Historico.TipoFactura = ?"
            cmd.Parameters.Add("@TipoFactura", OleDbType.WChar, 20).Value = CStr(TipoDocImpreso)
        Else
            Condicion &= " and Historico.TipoFactura <> '5'"
        End If
        ' A sale is kept when one of its payments (same sale number and till) is of the type chosen.
        If TipoPago.Text <> "" Then
            Condicion &= " and Historico.NroVenta in (Select Pagos.CodVenta from Pagos where Pagos.NroCaja = Historico.NroCaja and Pagos.CodTipoPago in (Select Codigo from TiposDePagos where TiposDePago = ?))"
            cmd.Parameters.Add("@TiposDePago", OleDbType.WChar, 30).Value = TipoPago.Text
        End If
        Return Condicion
    End Function

    ''' <summary>
    ''' Groups the sold lines (Historico) of the period and filters by article: units (Cantidad),
    ''' amount (Precio) and current stock. ConfigGrid sorts the grid by Cantidad, largest first, and
    ''' the chart takes the first serie.Value rows.
    ''' </summary>
    Sub CargarRanquing()
        Dim cmd As New OleDbCommand
        Dim Descripcion2 As String = "(rubros.rubro & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase & ' - ' & Articulos.cantidadxunidad & ' ' & unidades.unidad)"
        Try
            CambiarCursor()
            Dia1 = New Date(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
            Dia2 = New Date(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour, Hora2.Value.Minute, Hora2.Value.Second)
            CargaCodSecciones()
            ' The document filter takes the same value Cargaropciones gives TipoDocImpreso.
            TipoDocImpreso = 0
            Select Case Impresora
                Case 2
                    TipoDocImpreso = CInt(TipoFacturaODocumento.SelectedValue)
                Case 1, 3, 4
                    TipoDocImpreso = TipoFacturaODocumento.SelectedIndex
            End Select

            ' The ? markers bind by position: the two dates first, then the filters.
            cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
            cmd.CommandText = "SELECT " & Descripcion2 & " AS Descripcion2, Historico.CodBarras AS Codigo, Sum(Historico.Unidades) AS Cantidad, Sum(Historico.PrecioVenta) AS Precio, Articulos.Stock " &
                "FROM (((((Historico INNER JOIN Articulos ON Historico.CodBarras = Articulos.CodBarras) INNER JOIN Rubros ON Articulos.CodRubro = Rubros.Codigo) INNER JOIN Marcas ON Articulos.CodMarca = Marcas.Codigo) " &
                "INNER JOIN Envases ON Articulos.CodEnvase = Envases.Codigo) INNER JOIN Unidades ON Articulos.CodUnidad = Unidades.Codigo) " &
                "WHERE (Historico.Fecha >= ?) and (Historico.Fecha <= ?)" & Filtros(cmd) &
                " GROUP BY " & Descripcion2 & ", Historico.CodBarras, Articulos.Stock"
            cmd.Connection = dbConnection

            dbDataTable.Clear()
            dbAdapter.SelectCommand = cmd
            dbAdapter.Fill(dbDataTable)
            ' The columns are built unbound and the table is bound after them, so each column takes
            ' its field by DataPropertyName; the view keeps the largest quantity first.
            DataGridVentas.DataSource = Nothing
            ConfigGrid()
            dbDataTable.DefaultView.Sort = "Cantidad DESC"
            DataGridVentas.DataSource = dbDataTable
            Totalregistros = dbDataTable.Rows.Count
            Dim Cantidades As Double = 0
            Dim Montos As Double = 0
            For Each Fila As DataRow In dbDataTable.Rows
                Cantidades += IIf(IsDBNull(Fila("Cantidad")), 0, Fila("Cantidad"))
                Montos += IIf(IsDBNull(Fila("Precio")), 0, Fila("Precio"))
            Next
            JrBtnNet14.Texto = "Artículos: " & Totalregistros & "   Cantidad: " & Format(Cantidades, "0.###") & "   Total: " & Format(Montos, "C" & D)
            CargarGrafico()
            MOk()
        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
