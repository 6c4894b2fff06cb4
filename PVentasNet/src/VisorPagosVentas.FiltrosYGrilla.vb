' Loads the register's print settings, fills the document-type filter, and runs the payment
' searches for this sales-payments viewer. Cargaropciones reads the configuration row for NroCaja
' into shared fields such as Impresora and TipoDocImpreso, then binds TipoFacturaODocumento either
' to a documents table or to the fiscal printer's document enum. CargarGrilla depends on Impresora
' to turn the combo's selection into TipoDocImpreso. It then runs three OLE DB queries with the
' same date range and optional filters: the grid rows, the net amount total, and the distinct
' sales count. The buttons set the filter controls from the current grid row, clear them, or pick
' a seller or customer through ItemSel, and then reload the grid.
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class VisorPagosVentas
    Inherits System.Windows.Forms.Form

    Sub Cargaropciones()
        Try
            ConfiguracionCajadbDataTable.Clear()
            ' FillSchema brings in the table's columns. The primary key set below on NroCaja is
            ' needed before Rows.Find can look up a row by key.
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
                Dim columnas(1) As DataColumn
                columnas(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = columnas
                With ConfiguracionCajadbDataTable.Rows
                    ' Find returns Nothing when no row has this register number. In that case
                    ' every print setting keeps the value it already had.
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    ' IIf evaluates both branches. Each null column becomes 0, except
                    ' NomDocImpreso, which falls back to "Ticket".
                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Impresora")), 0, ConfiguracionCajadbDataRow.Item("Impresora"))
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Modelo")), 0, ConfiguracionCajadbDataRow.Item("Modelo"))
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Puerto")), 0, ConfiguracionCajadbDataRow.Item("Puerto"))
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Velocidad")), 0, ConfiguracionCajadbDataRow.Item("Velocidad"))
                    ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeTicket")), 0, ConfiguracionCajadbDataRow.Item("ImprimeTicket"))
                    ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeListado")), 0, ConfiguracionCajadbDataRow.Item("ImprimeListado"))
                    TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow.Item("TipoDocImpreso"))
                    NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("NomDocImpreso")), "Ticket", ConfiguracionCajadbDataRow.Item("NomDocImpreso"))
                End If
            End If
        Catch ex As Exception
            ' After a read failure both messages are shown, and the combo setup below still runs
            ' with whatever Impresora already holds.
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try
        Try
            ' Impresora values 1 and 3 to 6 bind the combo to the first documents table, showing
            ' column 0 and using column 1 as the value. Value 2 binds it to the fiscal printer's
            ' enum. Any other value, 0 included, leaves the combo unbound.
            Select Case Impresora
                Case 1
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        Me.TipoFacturaODocumento.DataSource = Me.DocumentosCajadbDataSet2.Tables(0)
                        Me.TipoFacturaODocumento.DisplayMember = Me.DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        Me.TipoFacturaODocumento.ValueMember = Me.DocumentosCajadbDataSet2.Tables(0).Columns(1).Caption.ToString
                        ' Clearing Text leaves no document filter active, so CargarGrilla adds no
                        ' CodTipoFactura condition until the user picks one.
                        Me.TipoFacturaODocumento.Text = ""
                        TipoDocImpreso = CInt(TipoFacturaODocumento.SelectedValue)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Case 2
                    Me.TipoFacturaODocumento.DataSource = [Enum].GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    Me.TipoFacturaODocumento.Text = ""
                Case 3, 4, 5, 6
                    Try
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        Me.TipoFacturaODocumento.DataSource = Me.DocumentosCajadbDataSet2.Tables(0)
                        Me.TipoFacturaODocumento.DisplayMember = Me.DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString
                        Me.TipoFacturaODocumento.ValueMember = Me.DocumentosCajadbDataSet2.Tables(0).Columns(1).Caption.ToString
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
            End Select

            Try
                ' Only Impresora values 1 to 4 read the combo here, so for 5 and 6 TipoDocImpreso
                ' stays 0 until CargarGrilla maps it. CType of a Nothing selection gives 0.
                TipoDocImpreso = 0
                Select Case Impresora
                    Case 0
                        TipoDocImpreso = 0
                    Case 2
                        TipoDocImpreso = CType(Me.TipoFacturaODocumento.SelectedValue, Integer)
                    Case 1
                        TipoDocImpreso = CType(Me.TipoFacturaODocumento.SelectedValue, Integer)
                    Case 3, 4
                        TipoDocImpreso = CType(Me.TipoFacturaODocumento.SelectedValue, Integer)
                End Select
            Catch
                MsgBox(Err.Description)
            End Try
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub
    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Reloads using whatever filters are currently on screen.
        CargarGrilla()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With Resume Next, each failing cell read or assignment is skipped and the rest still
        ' run, so the filters can end up only partly copied from the row.
        On Error Resume Next

        If IsNothing(grdDataGridPagos.CurrentRow.Cells(0).Value) Then
            Exit Sub
        End If

        ' Copying the sale, customer, register and seller codes narrows the reload to the payments
        ' of the selected row.
        Me.Venta.Text = grdDataGridPagos.CurrentRow.Cells("CodVenta").Value
        Me.Hora1.Value = grdDataGridPagos.CurrentRow.Cells("Fecha").Value
        ' The range becomes the row's own time up to one second later, with both ends inclusive,
        ' so only payments in that second match. Fecha2 moves on with Hora2, so a payment at
        ' 23:59:59 gives a range that ends at 00:00:00 of the next day.
        Me.Hora2.Value = DateAdd(DateInterval.Second, 1, grdDataGridPagos.CurrentRow.Cells("Fecha").Value)
        Me.Fecha1.Value = grdDataGridPagos.CurrentRow.Cells("Fecha").Value
        Me.Fecha2.Value = DateAdd(DateInterval.Second, 1, grdDataGridPagos.CurrentRow.Cells("Fecha").Value)
        Me.Clientes.Text = Convert.ToString(grdDataGridPagos.CurrentRow.Cells("CodCliente").Value)
        Me.Cajas.Text = Convert.ToString(grdDataGridPagos.CurrentRow.Cells("NroCaja").Value)
        Me.Vendedores.Text = Convert.ToString(grdDataGridPagos.CurrentRow.Cells("CodVendedor").Value)
        CargarGrilla()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' After Limpiar2 the reload shows every payment of today, from 00:00:00 to 23:59:59.
        Limpiar2()
        CargarGrilla()
    End Sub
    Sub Limpiar()
        ' Shows the second tab page while its filter controls are cleared, then shows the first
        ' again.
        TabControl1.TabPages(1).Show()
        Me.Cajas.Text = ""
        Me.TipoPago.Text = ""
        Me.TipoFacturaODocumento.Text = ""
        TabControl1.TabPages(0).Show()
    End Sub
    Sub Limpiar2()
        Me.Venta.Text = ""
        TabControl1.TabPages(0).Show()
        ' CargarGrilla takes the date from Fecha and the time of day from Hora. These values
        ' therefore give today 00:00:00 to today 23:59:59.
        Me.Hora1.Value = Now.Date
        Me.Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
        Me.Fecha1.Value = Now.Date
        Me.Fecha2.Value = Now.Date
        TabControl1.TabPages(1).Show()
        Me.Proveedor.Text = ""
        Me.Vendedores.Text = ""
        Me.Clientes.Text = ""
        Me.Cajas.Text = ""
        Me.TipoFacturaODocumento.Text = ""
        Me.TipoPago.Text = ""
        TabControl1.TabPages(0).Show()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        On Error Resume Next
        ' The details form gets the same one-second range and codes as the selected row. These are
        ' set before the confirmation, so they stay set even when the user answers No.
        With VisorDetallesVentas
            .Hora1.Value = grdDataGridPagos.CurrentRow.Cells("Fecha").Value
            .Hora2.Value = DateAdd(DateInterval.Second, 1, grdDataGridPagos.CurrentRow.Cells("Fecha").Value)
            .Fecha1.Value = grdDataGridPagos.CurrentRow.Cells("Fecha").Value
            .Fecha2.Value = DateAdd(DateInterval.Second, 1, grdDataGridPagos.CurrentRow.Cells("Fecha").Value)
            .Venta.Text = grdDataGridPagos.CurrentRow.Cells("CodVenta").Value
            .Clientes.Text = Convert.ToString(grdDataGridPagos.CurrentRow.Cells("CodCliente").Value)
            .Cajas.Text = Convert.ToString(grdDataGridPagos.CurrentRow.Cells("NroCaja").Value)
            .Vendedores.Text = Convert.ToString(grdDataGridPagos.CurrentRow.Cells("CodVendedor").Value)
        End With
        Dim Dat As MsgBoxResult

        Dat = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If Dat = vbNo Then
            Exit Sub
        End If

        ' NotaCredito is cleared before the details form opens, and the form opens as an MDI child
        ' of Principal.
        NotaCredito = False
        With VisorDetallesVentas
            .MdiParent = Principal
            .Show()
        End With
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Sel is set before the dialog opens. Salida and NroItem have no leading dot, so they are
        ' not members of ItemSel, and reading them after Dispose is unaffected. The filter changes
        ' only when Salida is true.
        Sel = 2
        With ItemSel
            .ShowDialog()
            .Dispose()
            If Salida Then
                Me.Vendedores.Text = NroItem
            End If
        End With
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Closes the form without touching the filters or the grid.
        Me.Close()
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Same picker flow as the seller button, but with Sel 4, and the chosen number goes to the
        ' customer filter.
        Sel = 4
        With ItemSel
            .ShowDialog()
            .Dispose()
            If Salida Then
                Me.Clientes.Text = NroItem
            End If
        End With
    End Sub
    Sub CargarGrilla()
        Try
            ' CambiarCursor starts the work, and MOk is called both at the end and in the Catch,
            ' so it runs on success and on error.
            CambiarCursor()
            Try
                ' If the mapping fails, the error is swallowed and TipoDocImpreso stays 0.
                TipoDocImpreso = 0
                Select Case Impresora
                    Case 0
                        TipoDocImpreso = 0
                    Case 2
                        TipoDocImpreso = CType(Me.TipoFacturaODocumento.SelectedValue, Integer)
                    Case 1
                        TipoDocImpreso = CType(Me.TipoFacturaODocumento.SelectedValue, Integer)
                    Case 3, 4, 5, 6
                        TipoDocImpreso = CType(Me.TipoFacturaODocumento.SelectedValue, Integer)
                End Select
            Catch ex As Exception
            End Try
            ' Each end is built from one control's date and the other's time, with whole seconds
            ' only. For example, Fecha1 on 5 March with Hora1 at 08:30:00 gives 5 March 08:30:00.
            Dim Dia1 As New Date(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
            Dim Dia2 As New Date(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour, Hora2.Value.Minute, Hora2.Value.Second)
            ' OLE DB parameters are positional, so the Add calls below must follow this exact
            ' fragment order after the two dates: payment type, seller, register, customer, sale,
            ' document type. With no payment type chosen, type code 6 is excluded. For example,
            ' only Cajas = "2" gives " and TiposDePagos.Codigo <> 6  and NroCaja = ? " and the
            ' parameters Dia1, Dia2, 2.
            Cadena = IIf(TipoPago.Text = "", " and TiposDePagos.Codigo <> 6 ", " and TiposDePagos.TiposDePago = ? ") + _
                     IIf(Vendedores.Text = "", "", " and CodVendedor = ? ") + _
                     IIf(Cajas.Text = "", "", " and NroCaja = ? ") + _
                     IIf(Clientes.Text = "", "", " and CodCliente = ? ") + _
                     IIf(Venta.Text = "", "", " and CodVenta = ? ") + _
                     IIf(TipoFacturaODocumento.Text = "", "", " and Pagos.CodTipoFactura = ?")

            ' Both joins are left joins, but when a payment has no matching type, Codigo is null
            ' and the <> 6 test drops that row.
            Dim Cmd As New OleDbCommand("Select Pagos.*, TiposDePagos.TiposDePago, Documentos.TipoDocumento " & _
                " from ((Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) left join Documentos on Pagos.CodTipoFactura=Documentos.Codigo) " & _
                " where (Pagos.Fecha >=?) and (Pagos.Fecha <=?) " & Cadena & "  order by Fecha Desc, CodVenta Desc", dbConnection)
            Cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            Cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2

            If TipoPago.Text <> "" Then
                Cmd.Parameters.Add("@TiposDePagos", OleDbType.WChar, 25).Value = TipoPago.Text
            End If

            If Vendedores.Text <> "" Then
                ' Val reads the leading number of the text, so "12abc" filters on 12 and "abc" on
                ' 0.
                Cmd.Parameters.Add("@Vendedores", OleDbType.Integer).Value = Val(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                Cmd.Parameters.Add("@Cajas", OleDbType.Integer).Value = Val(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                Cmd.Parameters.Add("@Clientes", OleDbType.Integer).Value = Val(Clientes.Text)
            End If
            If Venta.Text <> "" Then
                Cmd.Parameters.Add("@Venta", OleDbType.Integer).Value = Val(Venta.Text)
            End If
            If TipoFacturaODocumento.Text <> "" Then
                ' The document filter uses the mapped TipoDocImpreso, not the combo text. If the
                ' mapping failed above, it filters on 0.
                Cmd.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = TipoDocImpreso
            End If
            PagosdbDatatable.Clear()
            PagosdbAdapter.SelectCommand = Cmd
            ' The old rows are cleared first, so the grid shows only this search. FillSchema adds
            ' the column information before the rows are loaded.
            PagosdbAdapter.FillSchema(PagosdbDataset, SchemaType.Source, "Pagos")
            PagosdbAdapter.Fill(PagosdbDatatable)
            grdDataGridPagos.DataSource = PagosdbDatatable
            grdDataGridPagos.Focus()

            ' This rebuilt condition differs only in its last fragment. With no document type
            ' chosen, type 5 is left out of the total and the sales count, though the grid above
            ' still lists those rows.
            Cadena = IIf(TipoPago.Text = "", " and TiposDePagos.Codigo <> 6 ", " and TiposDePagos.TiposDePago = ? ") + _
                     IIf(Vendedores.Text = "", "", " and CodVendedor = ? ") + _
                     IIf(Cajas.Text = "", "", " and NroCaja = ? ") + _
                     IIf(Clientes.Text = "", "", " and CodCliente = ? ") + _
                     IIf(Venta.Text = "", "", " and CodVenta = ? ") + _
                     IIf(TipoFacturaODocumento.Text = "", " and Pagos.CodTipoFactura <> 5", " and Pagos.CodTipoFactura = ?")

            ' Each payment adds its amount minus its change, so a payment of 100 with 20 change
            ' adds 80. Documents is not joined because no filter here uses it.
            Cmd = New OleDbCommand("Select sum(Pagos.pago-Pagos.vuelto) as Total " & _
                    "from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) " & _
                    "where (Pagos.Fecha >=?) and (Pagos.Fecha <=?) " & Cadena & "", dbConnection)
            ' Same positional order as the grid query, so the placeholders in the rebuilt Cadena
            ' line up.
            Cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            Cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2

            If TipoPago.Text <> "" Then
                Cmd.Parameters.Add("@TiposDePagos", OleDbType.WChar, 25).Value = TipoPago.Text
            End If

            If Vendedores.Text <> "" Then
                Cmd.Parameters.Add("@Vendedores", OleDbType.Integer).Value = Val(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                Cmd.Parameters.Add("@Cajas", OleDbType.Integer).Value = Val(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                Cmd.Parameters.Add("@Clientes", OleDbType.Integer).Value = Val(Clientes.Text)
            End If
            If Venta.Text <> "" Then
                Cmd.Parameters.Add("@Venta", OleDbType.Integer).Value = Val(Venta.Text)
            End If
            If TipoFacturaODocumento.Text <> "" Then
                Cmd.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = TipoDocImpreso
            End If



            SumaTotalDataTable.Clear()
            SumaTotalAdapter.SelectCommand = Cmd
            SumaTotalAdapter.Fill(SumaTotalDataTable)


            Total = 0
            ' A SUM over no rows still returns one row holding null, so Rows(0) exists and the
            ' total stays 0.
            If Not IsDBNull(SumaTotalDataTable.Rows(0).Item("Total")) Then
                Total = SumaTotalDataTable.Rows(0).Item("Total")
            End If
            ' Shown as currency, with D passed as the number of decimals in the "C" format.
            JRBtnNet6.Texto = "Total: " & Format(Total, "C" & D)

            Total = 0
            ' Documents counts every grid row, including those with document type 5 that the total
            ' leaves out.
            Total = PagosdbDatatable.Rows.Count
            JrBtnNet1.Texto = "Documentos: " & Format(Total, "0")

            ' Using the same filters as the total, each distinct sale code adds one, so three
            ' payments of the same sale count as one sale.
            Cmd = New OleDbCommand("select distinct codventa " & _
                    "from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) " & _
                    "where (Pagos.Fecha >=?) and (Pagos.Fecha <=?) " & Cadena & "", dbConnection)
            Cmd.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
            Cmd.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2

            If TipoPago.Text <> "" Then
                Cmd.Parameters.Add("@TiposDePagos", OleDbType.WChar, 25).Value = TipoPago.Text
            End If

            If Vendedores.Text <> "" Then
                Cmd.Parameters.Add("@Vendedores", OleDbType.Integer).Value = Val(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                Cmd.Parameters.Add("@Cajas", OleDbType.Integer).Value = Val(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                Cmd.Parameters.Add("@Clientes", OleDbType.Integer).Value = Val(Clientes.Text)
            End If
            If Venta.Text <> "" Then
                Cmd.Parameters.Add("@Venta", OleDbType.Integer).Value = Val(Venta.Text)
            End If
            If TipoFacturaODocumento.Text <> "" Then
                Cmd.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = TipoDocImpreso
            End If

            TotalVentasDataTable.Clear()
            TotalVentasAdapter.SelectCommand = Cmd
            TotalVentasAdapter.Fill(TotalVentasDataTable)

            Total = 0
            Total = TotalVentasDataTable.Rows.Count
            JrBtnNet2.Texto = "Ventas: " & Format(Total, "0")
            MOk()
        Catch ex As Exception
            ' On any failure the message is shown and the cursor is restored, but the grid and
            ' labels may already hold results from the steps that finished.
            MsgBox(ex.Message)
            MOk()
        End Try
    End Sub
    Private Sub VisorPagosVentas_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Calls MOk when the form first appears, the same call CargarGrilla makes at the end of
        ' each search.
        MOk()
    End Sub
End Class
