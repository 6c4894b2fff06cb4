' Loads a filtered stock balance into DataGrid1, lets the user edit Stock and StockMinimo there,
' and writes those values back to Articulos. CargarGrilla builds three filter strings from the
' form's controls (Cadena for articles, Cadena2 for sales in Historico, Cadena3 for purchases in
' HistoricoCompras), runs a union query that totals units bought and sold per article between two
' date-times, and binds the result through dbAdapter into dbDataTable. Button2 changes the grid
' cells in bulk, GuardarCambios runs one UPDATE per loaded row, and Button3 saves and then
' reloads. RegistroActual and Totalregistros feed the "Registro: n de m" text on JrBtnNet17 at
' every step.
Partial Public Class BalanceDeStock
    Inherits System.Windows.Forms.Form

    Private ReadOnly dbAdapter As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' One table is shared by CargarGrilla, Button2_Click and GuardarCambios, so the rows edited in
    ''' bulk and the rows saved are exactly the last loaded set.
    ''' </summary>
    Private ReadOnly dbDataTable As New DataTable
    ''' <summary>
    ''' Row count of the last load. It drives the "de m" part of the progress text.
    ''' </summary>
    Private Totalregistros As Long
    ''' <summary>
    ''' Zero-based index of the row being processed. The label adds 1, and -1 after an empty load
    ''' makes it read "Registro: 0 de 0".
    ''' </summary>
    Private RegistroActual As Long
    Private CodigoSeccion As String
    ''' <summary>
    ''' Used only by GuardarCambios. CargarGrilla builds its own local command.
    ''' </summary>
    Private ReadOnly cmd As New OleDb.OleDbCommand
    ''' <summary>
    ''' Fixed at form creation, so Limpiar resets both date pickers to the day the form was created,
    ''' not the current day.
    ''' </summary>
    Private ReadOnly Dia1 As Date = Today
    Private ReadOnly Dia2 As Date = Today

    ''' <summary>
    ''' Resets every filter to its default. Each tab page is shown before its controls are cleared.
    ''' </summary>
    Public Sub Limpiar()
        TabControl1.TabPages(0).Show()

        Hora1.Value = Today
        ' Hora1 at midnight and Hora2 at 23:59:59 cover the whole day once CargarGrilla joins them
        ' to the dates.
        Hora2.Value = Today.AddDays(1).AddSeconds(-1)
        Fecha1.Value = Dia1
        Fecha2.Value = Dia2

        TabControl1.TabPages(1).Show()

        Rubro.Text = ""
        Marca.Text = ""
        Envase.Text = ""
        Descripcion.Text = ""
        ValorStock.Text = ""
        Seccion.Text = ""
        StockMinCheck.Checked = False

        TabControl1.TabPages(2).Show()

        Proveedor.Text = ""
        Clientes.Text = ""
        Cajas.Text = ""
        ComboDoc.Text = ""
        TipoPago.Text = ""
    End Sub
    Public Sub CargarGrilla()
        Try

            ' These locals take the day from the Fecha pickers and the time of day from the Hora
            ' pickers. Inside this method they hide the fields of the same name.
            Dim Dia1 = New Date(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
            Dim Dia2 = New Date(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour, Hora2.Value.Minute, Hora2.Value.Second)
            CargaCodSecciones()
            Dim cmd As OleDb.OleDbCommand


            Cadena = ""
            Cadena2 = ""
            Cadena3 = ""
            Try
                ' Impresora 0 gives 0, 2 gives the combo's SelectedValue, and 1, 3 or 4 give its
                ' SelectedIndex. Any other value, or an exception here, leaves 0.
                TipoDocImpreso = 0
                Select Case Impresora
                    Case 0
                        TipoDocImpreso = 0
                    Case 2
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Case 1, 3, 4
                        TipoDocImpreso = ComboDoc.SelectedIndex
                End Select
            Catch ex As Exception

            End Try
            ' Each empty control adds nothing, and each filled one appends " and …" to the WHERE
            ' clause. Quotes in text filters are doubled. The stock filter is added only when
            ' Operador is one of the six listed operators. With Operador ">=" and ValorStock "10",
            ' Str(Val("10")) gives " 10", so the text becomes " and Articulos.Stock >=  10".
            Cadena = IIf(CodigoSeccion = "", "", " and Articulos.CodSeccion = " & Val(CodigoSeccion) & "") & _
                IIf(Rubro.Text = "", "", " and  Rubros.Rubro = '" & Replace(Rubro.Text, "'", "''") & "'") & _
                IIf(Marca.Text = "", "", " and  Marcas.Marca = '" & Replace(Marca.Text, "'", "''") & "'") & _
                IIf(Envase.Text = "", "", " and  Envases.Envase = '" & Replace(Envase.Text, "'", "''") & "'") & _
                IIf(Descripcion.Text = "", "", " and Articulos.Descripcion = '" & Replace(Descripcion.Text, "'", "''") & "'") & _
                IIf(ValorStock.Text = "" Or Operador.Text = "" Or Array.IndexOf(New String() {"=", "<>", "<", "<=", ">", ">="}, Operador.Text) < 0, "", " and Articulos.Stock " & Operador.Text & " " & Str(Val(ValorStock.Text))) & _
                IIf(StockMinCheck.Checked = False, "", " and Articulos.stock <= StockMinimo ") & _
                IIf(Proveedor.Text = "", "", " and Articulos.CodProveedor = " & Val(Proveedor.Text) & "") & _
                IIf(Clientes.Text = "", "", " and Historico.CodCliente = " & Val(Clientes.Text) & "") & _
                IIf(Vendedores.Text = "", "", " and Historico.CodVendedor = " & Val(Vendedores.Text) & "")

            ' Filters for the sales half of the union. TipoPago index 0 becomes code 1. With
            ' OmitirCotizacion checked, invoices of type '5' are left out.
            Cadena2 = IIf(Cajas.Text = "", "", " and Historico.NroCaja = " & Val(Cajas.Text) & "") & _
            IIf(ComboDoc.Text = "", "", " and Historico.TipoFactura = '" & Val(TipoDocImpreso) & "'") & _
            IIf(TipoPago.Text = "", "", " and Pagos.CodTipoPago = " & Val(TipoPago.SelectedIndex + 1) & "") & _
            IIf(OmitirCotizacion.Checked = False, "", " and Historico.TipoFactura <> '5' ")


            ' Filters for the purchases half. When no payment type is chosen, purchases with
            ' CodTipoPago 6 are excluded, not all types kept.
            Cadena3 = IIf(Proveedor.Text = "", "", " and HistoricoCompras.CodProveedor = " & Val(Proveedor.Text) & "") & _
            IIf(Cajas.Text = "", "", " and HistoricoCompras.NroCaja = " & Val(Cajas.Text) & "") & _
            IIf(ComboDoc.Text = "", "", " and HistoricoCompras.TipoFactura = '" & Val(TipoDocImpreso) & "'") & _
             IIf(TipoPago.Text = "", " and PagosProveedores.CodTipoPago <> 6", " and PagosProveedores.CodTipoPago = " & Val(TipoPago.SelectedIndex + 1) & "")

            ' Each half of the union groups by description and barcode. The sales half fills
            ' SumaDeUnidades2 and puts 0 in SumaDeUnidades, and the purchases half does the
            ' reverse, so the outer query combines both per article. Dates go into #…# literals in
            ' month-first order.
            If (CompraVenta.Checked = True) Then
                ' Inner joins against Historico, Proveedores and Vendedores keep only articles
                ' with movement. MAX picks the single nonzero total from each union half.
                ' Diferencia is Compras minus Ventas, so 10 bought and 4 sold gives 6.
                cmd = New OleDb.OleDbCommand("SELECT Consulta.Descripcion, Consulta.CodBarras, Articulos.Stock, Articulos.StockMinimo, max(Consulta.SumaDeUnidades) AS Compras, max(Consulta.SumaDeUnidades2) AS Ventas, (max(Consulta.SumaDeUnidades)-max(Consulta.SumaDeUnidades2)) AS Diferencia FROM Unidades INNER JOIN (Secciones INNER JOIN (Rubros INNER JOIN (Marcas INNER JOIN (Envases INNER JOIN ((Proveedores INNER JOIN (Historico INNER JOIN ((" & _
               "SELECT Historico.descripcion, Historico.CodBarras AS CodBarras, sum(Historico.Unidades) AS SumaDeUnidades2, sum(0) AS SumaDeUnidades FROM Historico  INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta WHERE (Historico.Fecha >=#" & Format(Dia1, "MM/dd/yy HH:mm:ss") & "# ) and (Historico.Fecha <=#" & Format(Dia2, "MM/dd/yy HH:mm:ss") & "# ) " & Cadena2 & " GROUP BY  Historico.descripcion,Historico.CodBarras " & _
               "UNION SELECT historicocompras.descripcion, historicocompras.CodBarras AS CodBarras, sum(0) AS SumaDeUnidades2, sum(HistoricoCompras.Unidades) AS SumaDeUnidades FROM historicocompras INNER JOIN PagosProveedores ON historicocompras.NroCompra = PagosProveedores.CodCompra WHERE (HistoricoCompras.Fecha >=#" & Format(Dia1, "MM/dd/yy HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Format(Dia2, "MM/dd/yy HH:mm:ss") & "# ) " & Cadena3 & " GROUP BY  historicocompras.descripcion, historicocompras.CodBarras) " & _
                " AS Consulta INNER JOIN Articulos ON Consulta.CodBarras = Articulos.CodBarras) ON Historico.Descripcion = Consulta.descripcion) ON Proveedores.Codigo = Articulos.CodProveedor) INNER JOIN Vendedores ON Historico.CodVendedor = Vendedores.Codigo) ON Envases.Codigo = Articulos.CodEnvase) ON Marcas.Codigo = Articulos.CodMarca) ON Rubros.Codigo = Articulos.CodRubro) ON Secciones.Codigo = " & _
                "Articulos.CodSeccion) ON Unidades.Codigo = Articulos.CodUnidad WHERE (((Articulos.CodBarras)>='') " & _
                Cadena & ") GROUP BY Consulta.Descripcion, Consulta.CodBarras, Articulos.Stock, Articulos.StockMinimo ", dbConnection)
            Else
                ' The RIGHT JOIN to Articulos keeps every article that passes Cadena, including
                ' those with no movement in the range. For those, the sums and Diferencia come
                ' back null.
                cmd = New OleDb.OleDbCommand("SELECT (rubros.rubro & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase & ' - ' & Articulos.cantidadxunidad & ' ' & unidades.unidad) AS Descripcion, Articulos.CodBarras, Articulos.Stock, Articulos.StockMinimo, Sum(Consulta.SumaDeUnidades) AS Compras, Sum(Consulta.SumaDeUnidades2) AS Ventas, Sum((Consulta.SumaDeUnidades)-(Consulta.SumaDeUnidades2)) AS Diferencia FROM Unidades INNER JOIN (Secciones INNER JOIN (Rubros INNER JOIN (Marcas INNER JOIN (Envases INNER JOIN ((SELECT Historico.descripcion, " & _
           "Historico.CodBarras AS CodBarras, sum(Historico.Unidades) AS SumaDeUnidades2, 0 AS SumaDeUnidades FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.CodVenta where  (Historico.Fecha >=#" & Format(Dia1, "MM/dd/yy HH:mm:ss") & "# ) and (Historico.Fecha <=#" & Format(Dia2, "MM/dd/yy HH:mm:ss") & "# ) " & Cadena2 & " GROUP BY  Historico.descripcion, Historico.CodBarras " & _
            "UNION SELECT historicocompras.descripcion, historicocompras.CodBarras AS CodBarras, 0 AS SumaDeUnidades2, sum(HistoricoCompras.Unidades) AS SumaDeUnidades FROM historicocompras INNER JOIN PagosProveedores ON historicocompras.NroCompra = PagosProveedores.CodCompra where (HistoricoCompras.Fecha >=#" & Format(Dia1, "MM/dd/yy HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Format(Dia2, "MM/dd/yy HH:mm:ss") & "# ) " & Cadena3 & " GROUP BY  historicocompras.descripcion, historicocompras.CodBarras,HistoricoCompras.Unidades) " & _
            " AS Consulta RIGHT JOIN Articulos ON Consulta.CodBarras = Articulos.CodBarras) ON Envases.Codigo = Articulos.CodEnvase) ON Marcas.Codigo = Articulos.CodMarca) ON Rubros.Codigo = Articulos.CodRubro) ON Secciones.Codigo = Articulos.CodSeccion) ON Unidades.Codigo = Articulos.CodUnidad WHERE  Articulos.CodBarras>='' " & _
            Cadena & " GROUP BY (rubros.rubro & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase & ' - ' & Articulos.cantidadxunidad & ' ' & unidades.unidad), Articulos.CodBarras, Articulos.Stock, Articulos.StockMinimo", dbConnection)
            End If
            cmd.Parameters.Add("@Dia1", OleDb.OleDbType.Date).Value = Dia1
            cmd.Parameters.Add("@Dia2", OleDb.OleDbType.Date).Value = Dia2

            ' Clear removes the rows but keeps the columns, so the grid stays bound to the same
            ' table across reloads.
            dbDataTable.Clear()
            dbAdapter.SelectCommand = cmd
            dbAdapter.Fill(dbDataTable)
            Me.DataGrid1.DataSource = dbDataTable
            Totalregistros = dbDataTable.Rows.Count
            ' RegistroActual otherwise keeps whatever value the last loop left in it.
            If Totalregistros = 0 Then RegistroActual = -1
            JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub JrBtnNet17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet17.Click

    End Sub

    ''' <summary>
    ''' Applies one bulk change to every loaded row, only in the grid. Nothing reaches the database
    ''' until GuardarCambios. RadioButton1 adds SumaResta, RadioButton2 replaces with Valor, and
    ''' RadioButton3 copies Resto into Stock where the condition holds.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim CumpleCondicion As String
            For i As Long = 0 To dbDataTable.Rows.Count - 1
                RegistroActual = i

                DataGrid1.Rows(i).Cells("Stock").Selected = True
                ' Selecting the cell and pumping messages lets the grid repaint on each row, so
                ' the user sees the progress.
                System.Windows.Forms.Application.DoEvents()

                If RadioButton1.Checked = True Then
                    ' CDec on empty or non-numeric text throws. The Catch then shows the message,
                    ' and rows after this one stay unchanged.
                    If stock.Checked = True Then DataGrid1.Rows(i).Cells("Stock").Value += CDec(SumaResta.Text)
                    If stockmin.Checked = True Then DataGrid1.Rows(i).Cells("StockMinimo").Value += CDec(SumaResta.Text)
                End If

                If RadioButton2.Checked = True Then
                    If stock.Checked = True Then DataGrid1.Rows(i).Cells("Stock").Value = CDec(Valor.Text)
                    If stockmin.Checked = True Then DataGrid1.Rows(i).Cells("StockMinimo").Value = CDec(Valor.Text)
                End If

                CumpleCondicion = ""

                ' The grid shows Diferencia in its Resto column. An article with no movement in the
                ' range has a null Diferencia, which meets no condition.
                If IsDBNull(DataGrid1.Rows(i).Cells("Resto").Value) Then
                    CumpleCondicion = False
                Else
                    Select Case Operador2.Text
                        ' The Boolean result is stored as text ("True"/"False"). If Operador2 is not
                        ' one of the six operators, CumpleCondicion stays empty.
                        Case ">" : CumpleCondicion = DataGrid1.Rows(i).Cells("Resto").Value > Val(ValorStock2.Text)
                        Case ">=" : CumpleCondicion = DataGrid1.Rows(i).Cells("Resto").Value >= Val(ValorStock2.Text)
                        Case "<" : CumpleCondicion = DataGrid1.Rows(i).Cells("Resto").Value < Val(ValorStock2.Text)
                        Case "<=" : CumpleCondicion = DataGrid1.Rows(i).Cells("Resto").Value <= Val(ValorStock2.Text)
                        Case "=" : CumpleCondicion = DataGrid1.Rows(i).Cells("Resto").Value = Val(ValorStock2.Text)
                        Case "<>" : CumpleCondicion = DataGrid1.Rows(i).Cells("Resto").Value <> Val(ValorStock2.Text)
                    End Select
                End If

                If RadioButton3.Checked = True Then
                    If CumpleCondicion = True Then DataGrid1.Rows(i).Cells("Stock").Value = DataGrid1.Rows(i).Cells("Resto").Value
                End If

                If Totalregistros = 0 Then RegistroActual = -1
                JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
            Next
            ' Returns the selection to the top-left cell after the pass.
            DataGrid1.Rows(0).Cells(0).Selected = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Proveedor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub



    ''' <summary>
    ''' The grid is reloaded only when the user confirmed and the save loop ran, so the new values
    ''' are reread from the database.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If GuardarCambios() Then CargarGrilla()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes Stock and StockMinimo for every row in dbDataTable, keyed by CodBarras. It returns
    ''' False only when the user answers No.
    ''' </summary>
    Public Function GuardarCambios() As Boolean
        Dim Resp As Byte

        Resp = MsgBox("Se guardarán todos los cambios hechos en la Grilla en el Total de Registros Filtrados, ¿Continuar?", MsgBoxStyle.YesNo)
        ' MsgBox returns MsgBoxResult.No when the user declines, so nothing is written. Any
        ' other answer goes on to save every loaded row.
        If Resp = MsgBoxResult.No Then Return False

        cmd.CommandType = CommandType.Text
        cmd.Connection = dbConnection
        ' The connection is opened before the Try, and the Finally closes it whether the loop
        ' finishes or fails.
        dbConnection.Open()
        Try

        For i As Long = 0 To dbDataTable.Rows.Count - 1
            RegistroActual = i
            System.Windows.Forms.Application.DoEvents()
            ' OleDb binds "?" markers by position, not by name, so the parameters must be added in
            ' the order StockMinimo, Stock, CodBarras.
            cmd.CommandText = "UPDATE Articulos SET StockMinimo= ?, Stock= ? WHERE CodBarras =? "
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@StockMinimo", OleDb.OleDbType.Double).Value = CDbl(DataGrid1.Rows(i).Cells("StockMinimo").Value)
            cmd.Parameters.Add("@Stock", OleDb.OleDbType.Double).Value = CDbl(DataGrid1.Rows(i).Cells("Stock").Value)
            ' The barcode is sent as a 13-character wide-text parameter.
            cmd.Parameters.Add("@CodBarras", OleDb.OleDbType.WChar, 13).Value = DataGrid1.Rows(i).Cells("CodBarras").Value
            cmd.ExecuteNonQuery()
            If Totalregistros = 0 Then RegistroActual = -1
            JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
        Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' An exception midway leaves earlier rows updated and later ones untouched, since each
            ' UPDATE runs on its own.
            dbConnection.Close()
        End Try
        Return True
    End Function

    Private Sub JrBtnNet15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet15.Click
        ' Shows usage help for editing stock in the grid, saving and the bulk apply options.
        MsgBox("- Para Cambiar el Stock Minimo o el Stock se procede de la siguiente forma: Después de aplicar los filtros necesarios para ajustar la selección a lo requerido, procedemos a cambiar en la grilla el Stock y dando 'Enter' confirmamos y pasamos al inmadiato inferiror en la columna. Para el Stock Minimo se procede de la misma forma. Para que los cambios realizados sean permanentes debemos presionar 'Guardar Cambios' y para imprimir el listado, 'Imprimir'. Otra forma es utilizar las opciones de sumar, restar o reemplazar por valor fijo y luego el botón Aplicar.", MsgBoxStyle.Information, "Ayuda del actualizador de Stock")
    End Sub

    Private Sub JrBtnNet14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Clears the search text, restores the default selection color and selects the first cell if
    ''' rows exist. It then sorts by the second grid column when checked, or the first when
    ''' unchecked, before returning focus to Text1.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox2.CheckedChanged
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
        DataGrid1.Focus()
        If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True
        If CheckBox2.Checked = True Then
            DataGrid1.Sort(Me.DataGrid1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        Else
            DataGrid1.Sort(Me.DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End If
        Text1.Focus()
    End Sub

    ''' <summary>
    ''' Same reset as CheckBox2 but without re-sorting the grid.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
        DataGrid1.Focus()
        If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True
        Text1.Focus()
    End Sub

End Class
