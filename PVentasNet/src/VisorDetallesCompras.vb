' Lists purchase-history rows from HistoricoCompras within a date-and-time window and shows totals
' for amount, items and units. The list can be narrowed by section, barcode, purchase number,
' seller, till and supplier. Load binds the section and till combos and then calls CargarGrilla,
' the reload path that every filter button ends in. CargarGrilla first calls CargaCodSecciones to
' turn the section text into a code, then builds one filter string. It appends that string to the
' grid query and to each totals query, so the totals use the same filters and time window as the
' grid. Detalle must be set before the form loads for the section to be prefilled from
' GraficoComprasPorProducto.
Imports System.Data.OleDb
Public Class VisorDetallesCompras
    ''' <summary>
    ''' Its SelectCommand is replaced on every reload. The table below is cleared and refilled
    ''' rather than replaced, so the grid stays bound to the same instance.
    ''' </summary>
    Private ReadOnly HistoricodbAdapter As New OleDbDataAdapter
    Private ReadOnly HistoricodbDataset As New DataSet
    Private ReadOnly HistoricodbDatatable As New DataTable
    Private ReadOnly HistoricodbDataRow As DataRow
    ''' <summary>
    ''' This adapter and the one below each fill a table that holds a single aggregate row per
    ''' query.
    ''' </summary>
    Private ReadOnly SumaTotalAdapter As New OleDbDataAdapter
    Private ReadOnly SumaTotalDataTable As New DataTable
    Private ReadOnly RestaTotalAdapter As New OleDbDataAdapter
    Private ReadOnly RestaTotalDataTable As New DataTable
    ''' <summary>
    ''' Reused for two row counts in turn, first '+' rows and then '-' rows.
    ''' </summary>
    Private ReadOnly TotalItemsAdapter As New OleDbDataAdapter
    Private ReadOnly TotalItemsDataTable As New DataTable
    ''' <summary>
    ''' Reused for four aggregate queries in a row, each preceded by a Clear of the shared table.
    ''' </summary>
    Private ReadOnly TotalArticulosAdapter As New OleDbDataAdapter
    Private ReadOnly TotalArticulosDataTable As New DataTable
    ''' <summary>
    ''' Holds the money sum first. CargarGrilla later overwrites it with the item count.
    ''' </summary>
    Dim Total As Decimal
    Dim Descuento As Decimal
    Dim ArticulosUnitarios As Single
    Dim ArticulosAGranel As Single

    ''' <summary>
    ''' Fills the Seccion combo once, at load.
    ''' </summary>
    Private ReadOnly SeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Private ReadOnly SeccionesdbDataset As New DataSet
    Private ReadOnly SeccionesdbDatatable As New DataTable
    Private ReadOnly SeccionesdbDataRow As DataRow
    ''' <summary>
    ''' Same query as the combo's adapter but a separate table. CargaCodSecciones refills it on each
    ''' call, so the lookup never touches the table the combo is bound to.
    ''' </summary>
    Private ReadOnly SelSeccionesdbAdapter As New OleDbDataAdapter("Select * from Secciones order by Seccion", InicioCarga.dbConnection)
    Private ReadOnly SelSeccionesdbDataset As New DataSet
    Private ReadOnly SelSeccionesdbDatatable As New DataTable
    Private ReadOnly SelSeccionesdbDataRow As DataRow
    ''' <summary>
    ''' An empty value means no section filter is added to the queries.
    ''' </summary>
    Dim CodigoSeccion As String
    Public Detalle As Boolean

    Private ReadOnly ConfiguracionCajadbAdapter As New OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As New DataSet
    Private ReadOnly ConfiguracionCajadbDataTable As New DataTable
    Private ReadOnly ConfiguracionCajadbDataRow As DataRow

    ''' <summary>
    ''' Each combo is bound and then its text is cleared before the first load. Binding preselects
    ''' the first row, and CargarGrilla filters on any non-empty text.
    ''' </summary>
    Private Sub VisorDetallesCompras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SeccionesdbAdapter.FillSchema(Me.SeccionesdbDataset, SchemaType.Source, "Secciones")
        Me.SeccionesdbAdapter.Fill(Me.SeccionesdbDatatable)
        Seccion.DataSource = SeccionesdbDatatable
        Seccion.DisplayMember = "Seccion"
        Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
        Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' When Detalle is True, the section name is copied from the Seccion control of
        ' GraficoComprasPorProducto. That name then limits the first load.
        If Me.Detalle = False Then
            Seccion.Text = ""
        Else
            Seccion.Text = GraficoComprasPorProducto.Seccion.Text
        End If

        Me.ConfiguracionCajadbAdapter.FillSchema(Me.ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
        Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
        Cajas.DataSource = Me.ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ' Without this, the first till bound to the combo would become an NroCaja filter.
        Cajas.Text = ""
        ' The first load uses whatever values the date and time pickers hold at this point.
        CargarGrilla()
        InicioCarga.CambiarCursor()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub grdDataGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDataGrid.CellContentClick

    End Sub

    ''' <summary>
    ''' Reloads with the filters exactly as they are now on screen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Resets to today from 00:00:00 to 23:59:59 and clears every other filter before
        ' reloading. The values are taken straight from today's date, so no text is parsed with
        ' the current culture.
        Hora1.Value = Now.Date
        Hora2.Value = Now.Date.Add(New TimeSpan(23, 59, 59))
        Fecha1.Value = Now.Date
        Fecha2.Value = Now.Date
        Vendedores.Text = ""
        Cajas.Text = ""
        Proveedor.Text = ""
        Compra.Text = ""
        Producto.Text = ""
        Seccion.Text = ""
        CargarGrilla()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A failing line is skipped and the next one runs. The grid is still reloaded with
        ' whichever fields were set.
        On Error Resume Next
        ' An empty first cell, such as the grid's blank new row, leaves every filter unchanged.
        If IsNothing(grdDataGrid.CurrentRow.Cells(0).Value) Then
            Exit Sub
        End If

        ' Cells are read by column name, whatever the column order of HistoricoCompras. Hora2 is
        ' one second past the row's time so the range still includes that exact timestamp.
        Hora1.Value = CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value)
        Hora2.Value = DateAdd(DateInterval.Second, 1, CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value))
        ' The date pickers get the same two moments, so the grid narrows to that time; a row at
        ' 23:59:59 ends the range at 00:00:00 of the next day.
        Fecha1.Value = CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value)
        Fecha2.Value = DateAdd(DateInterval.Second, 1, CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value))
        ' These four filters are overwritten with the row's values. Producto and Seccion keep
        ' their current text and still apply.
        Compra.Text = CType(grdDataGrid.CurrentRow.Cells("NroCompra").Value, String)
        Proveedor.Text = CType(grdDataGrid.CurrentRow.Cells("CodProveedor").Value, String)
        Cajas.Text = CType(grdDataGrid.CurrentRow.Cells("NroCaja").Value, String)

        Vendedores.Text = CType(grdDataGrid.CurrentRow.Cells("CodVendedor").Value, String)

        CargarGrilla()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Sel is set before ShowDialog and the result is read back from Salida and NroItem.
        ' Disposing the default instance means the next ShowDialog gets a new form.
        Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Vendedores.Text = NroItem
        End If
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            ' The chosen item number becomes the CodProveedor filter on the next reload.
            Proveedor.Text = NroItem
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid and the three total labels from the current filters. It runs the grid
    ''' query and then eight aggregate or count queries, all sharing Cadena and the same time
    ''' window.
    ''' </summary>
    Sub CargarGrilla()
        Try

            CambiarCursor()
            CargaCodSecciones()
            ' Each non-empty filter adds " and ...". Numeric filters pass through Val, so "12abc"
            ' gives 12 and non-numeric text gives 0. Single quotes in the barcode are doubled.
            ' Example: Compra "15" and Cajas "2" give " and NroCompra = 15 and NroCaja = 2".
            Cadena = IIf(CodigoSeccion = "", "", " and CodSeccion = " & Val(CodigoSeccion) & "") + IIf(Producto.Text = "", "", " and HistoricoCompras.CodBarras = '" & Replace(Producto.Text, "'", "''") & "'") + IIf(Compra.Text = "", "", " and NroCompra = " & Val(Compra.Text) & "") + IIf(Vendedores.Text = "", "", " and CodVendedor = " & Val(Vendedores.Text) & "") + IIf(Cajas.Text = "", "", " and NroCaja = " & Val(Cajas.Text) & "") + IIf(Proveedor.Text = "", "", " and CodProveedor = " & Val(Proveedor.Text) & "")
            Total = 0
            Descuento = 0

            '============================================
            'Cargando Grilla 
            '=============================================
            Dim Comando As OleDb.OleDbCommand = New OleDb.OleDbCommand("Select *, TasaIVA as " & My.Settings.IVA & " from HistoricoCompras where (Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena & " order by Fecha Desc, NroCompra Desc, NroOrden", dbConnection)
            HistoricodbDatatable.Clear()
            Me.HistoricodbAdapter.SelectCommand = Comando
            ' The schema goes into the dataset, while the grid is bound to the separate table
            ' filled below.
            Me.HistoricodbAdapter.FillSchema(Me.HistoricodbDataset, SchemaType.Source, "HistoricoCompras")
            Me.HistoricodbAdapter.Fill(Me.HistoricodbDatatable)
            grdDataGrid.DataSource = Me.HistoricodbDatatable
            grdDataGrid.Focus()

            '===============================================
            'Calculando Total
            '==============================================

            Comando = New OleDbCommand("Select sum(PrecioCompra) as Total from HistoricoCompras Where ( Codoperacion='+' or codoperacion='C' ) and (HistoricoCompras.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena, dbConnection)

            SumaTotalDataTable.Clear()
            SumaTotalAdapter.SelectCommand = Comando
            SumaTotalAdapter.Fill(SumaTotalDataTable)
            Total = 0
            ' SUM returns NULL when no row matches. The DBNull check keeps Total at 0 in that
            ' case.
            If Not IsDBNull(SumaTotalDataTable.Rows(0).Item("Total")) Then
                Total = SumaTotalDataTable.Rows(0).Item("Total")
            End If

            ' The same sum over codes '-' and 'B', kept in Descuento.
            Comando = New OleDbCommand("Select sum(PrecioCompra) as Total from HistoricoCompras Where ( Codoperacion='-' or codoperacion='B' ) and (HistoricoCompras.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena, dbConnection)

            RestaTotalDataTable.Clear()
            RestaTotalAdapter.SelectCommand = Comando
            RestaTotalAdapter.Fill(RestaTotalDataTable)
            Descuento = 0
            If Not IsDBNull(RestaTotalDataTable.Rows(0).Item("Total")) Then
                Descuento = RestaTotalDataTable.Rows(0).Item("Total")
            End If

            ' Shows Total plus Descuento, formatted with the format string "C" & D.
            JRBtnNet6.Texto = "Total: " & Format((Total + Descuento), "C" & D)

            '===============================================
            'Calculando Total Items
            '==============================================
            Comando = New OleDbCommand("Select * from HistoricoCompras Where ( Codoperacion='+' ) and (HistoricoCompras.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena, dbConnection)

            TotalItemsDataTable.Clear()
            TotalItemsAdapter.SelectCommand = Comando
            TotalItemsAdapter.Fill(TotalItemsDataTable)
            ' Total's money value is no longer needed here, so the field is reused for the count.
            Total = 0
            Total = TotalItemsDataTable.Rows.Count

            Comando = New OleDbCommand("Select * from HistoricoCompras Where ( Codoperacion='-') and (HistoricoCompras.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena, dbConnection)

            TotalItemsDataTable.Clear()
            TotalItemsAdapter.SelectCommand = Comando
            TotalItemsAdapter.Fill(TotalItemsDataTable)
            Total = Total - TotalItemsDataTable.Rows.Count

            ' Format "0" prints the count with no decimals.
            JrBtnNet1.Texto = "Items: " & Format((Total), "0")

            '********************************************************************

            '===============================================
            'Calculando Total Unidades
            '==============================================
            Comando = New OleDbCommand("Select sum(unidades) as Total from HistoricoCompras Where ( Codoperacion='+') " & " and (HistoricoCompras.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena, dbConnection)

            TotalArticulosDataTable.Clear()
            TotalArticulosAdapter.SelectCommand = Comando
            TotalArticulosAdapter.Fill(TotalArticulosDataTable)
            ArticulosUnitarios = 0
            If Not IsDBNull(TotalArticulosDataTable.Rows(0).Item("Total")) Then
                ArticulosUnitarios = TotalArticulosDataTable.Rows(0).Item("Total")
            End If
            Comando = New OleDbCommand("Select sum(unidades) as Total from HistoricoCompras Where ( Codoperacion='-') " & " and (HistoricoCompras.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# )" & Cadena, dbConnection)

            TotalArticulosDataTable.Clear()
            TotalArticulosAdapter.SelectCommand = Comando
            TotalArticulosAdapter.Fill(TotalArticulosDataTable)
            ' The '-' sum is added to the running value, and the label shows that combined figure.
            If Not IsDBNull(TotalArticulosDataTable.Rows(0).Item("Total")) Then
                ArticulosUnitarios = ArticulosUnitarios + TotalArticulosDataTable.Rows(0).Item("Total")
            End If

            '===============================================
            'Calculando Total Unidades A Granel
            '==============================================
            Comando = New OleDbCommand("Select Count(unidades) as Total from HistoricoCompras Where (CodUnidad <> 0 ) and ( Codoperacion='+')" & " and (HistoricoCompras.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# ) " & Cadena, dbConnection)

            TotalArticulosDataTable.Clear()
            TotalArticulosAdapter.SelectCommand = Comando
            TotalArticulosAdapter.Fill(TotalArticulosDataTable)
            ArticulosAGranel = 0
            If Not IsDBNull(TotalArticulosDataTable.Rows(0).Item("Total")) Then
                ArticulosAGranel = TotalArticulosDataTable.Rows(0).Item("Total")
            End If

            Comando = New OleDbCommand("Select Count(unidades) as Total from HistoricoCompras Where (CodUnidad <> 0 ) and ( Codoperacion='-')" & " and (HistoricoCompras.Fecha >=#" & Fecha1.Value.ToString("MM/dd/yyyy") & " " & Hora1.Value.ToString("HH:mm:ss") & "# ) and (HistoricoCompras.Fecha <=#" & Fecha2.Value.ToString("MM/dd/yyyy") & " " & Hora2.Value.ToString("HH:mm:ss") & "# ) " & Cadena, dbConnection)

            TotalArticulosDataTable.Clear()
            TotalArticulosAdapter.SelectCommand = Comando
            TotalArticulosAdapter.Fill(TotalArticulosDataTable)
            If Not IsDBNull(TotalArticulosDataTable.Rows(0).Item("Total")) Then
                ArticulosAGranel = ArticulosAGranel - TotalArticulosDataTable.Rows(0).Item("Total")
            End If

            ' "0.###" prints up to three decimals, so 12.5 shows as "12.5" and 7 as "7".
            JrBtnNet2.Texto = "Unidades: " & Format((ArticulosUnitarios), "0.###")

            '********************************************************************

            grdDataGrid.Columns(0).DisplayIndex = 14
            ' Called only after every query has succeeded.
            MOk()
        Catch ex As Exception
            ' Any failure shows the message. The labels keep their older values, and the grid may
            ' already have been cleared.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Sel is only reset to 0 afterward in this handler. The returned description becomes the
        ' CodBarras filter text in CargarGrilla.
        Sel = 1
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida = True Then
            Producto.Text = DescripcionItem
        End If
        Sel = 0
    End Sub

    ''' <summary>
    ''' Matches the combo text, ignoring case, against the Seccion column and stores the Codigo of
    ''' the first match. Text that matches no section yields "", which removes the section filter.
    ''' If the table has no rows, the loop never runs and CodigoSeccion keeps its previous value.
    ''' </summary>
    Sub CargaCodSecciones()

        On Error GoTo L0
        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If
        SelSeccionesdbDatatable.Clear()
        ' Refilled on each call, so a section added since load can still be matched.
        Me.SelSeccionesdbAdapter.Fill(Me.SelSeccionesdbDatatable)
        For i As Long = 0 To SelSeccionesdbDatatable.Rows.Count - 1
            With SelSeccionesdbDatatable.Rows
                If UCase(SelSeccionesdbDatatable.Rows(i).Item("Seccion").ToString) = UCase(Seccion.Text.ToString) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(i).Item("Codigo").ToString
                    Exit For
                Else
                    CodigoSeccion = ""
                End If
            End With
        Next
        Exit Sub

L0:
        ' On an error the message is shown and CodigoSeccion keeps whatever it held, which
        ' CargarGrilla then uses.
        MsgBox(Err.Description)
    End Sub

    Private Sub VisorDetallesCompras_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Runs MOk again once the form is first displayed.
        MOk()
    End Sub

    Private Sub ExportarAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcel.Click
        ' Passes the grid itself, so the rows currently shown with the current filters are what
        ' GenerarExcel receives.
        GenerarExcel(Me.grdDataGrid)
    End Sub
End Class
