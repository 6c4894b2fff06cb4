' Reloads the sales-detail grid and its summary labels from Historico joined with Pagos, filtered
' by a date-time range and by whichever optional filter controls have text. The filter is kept as
' a SQL fragment with positional placeholders in InicioCarga.Cadena, and each of the many OleDb
' queries re-adds its parameters in that same order. Grid rows land in HistoricodbDatatable, while
' money totals, counts and unit sums are left in the form fields Total, Descuento,
' ArticulosUnitarios and ArticulosAGranel and written to the JRBtnNet label buttons. In
' credit-note mode it also adds a selection column and a returned-quantity column and shows the
' related controls.
Imports JRBtnNet
Imports System
Imports System.Drawing
Imports System.Drawing.Font
Imports System.Drawing.Color
Imports System.Drawing.Image
Imports System.Windows
Imports System.Windows.Forms
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.Control
Imports System.Windows.Forms.DataGridViewColumn
Imports System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.ConnectionState
Imports System.Data.CommandType
Imports System.Drawing.Printing
Imports System.Drawing.FontStyle
Imports System.GC
Imports System.Guid
Imports AxPelviZo
Imports System.IO.Ports
Partial Public Class VisorDetallesVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and reads every filter control directly. It reports any failure only
    ''' through a message box, after the queries have already written whatever they reached into the
    ''' grid, fields and labels.
    ''' </summary>
    Public Sub CargarGrilla()
        InicioCarga.CambiarCursor()
        CargaCodSecciones()

        ' Any error here is swallowed and leaves TipoDocImpreso at 0, for example when CInt cannot
        ' convert an empty SelectedValue, so a bad combo state never stops the grid load.
        Try
            InicioCarga.TipoDocImpreso = 0
            ' The printer type decides which number is later bound to the TipoFactura placeholder.
            ' Types 1, 3 and 4 use the combo's position and type 2 uses its bound value. Type 0,
            ' or any value not listed, keeps 0.
            Select Case InicioCarga.Impresora
                Case 0
                    InicioCarga.TipoDocImpreso = 0
                Case 1, 3, 4
                    InicioCarga.TipoDocImpreso = ComboDoc.SelectedIndex
                Case 2
                    InicioCarga.TipoDocImpreso = CInt(ComboDoc.SelectedValue)
            End Select
        Catch ex As Exception

        End Try

        Try
            ' Each bound joins the calendar day of a date picker with the clock time of a time
            ' picker, to whole seconds. For example, a day from Fecha2 with 23:59:59 from Hora2
            ' makes the upper limit the last second of that day. Both bounds are inclusive in
            ' every query below.
            Dim date1 As Date = New Date(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
            Dim date2 As Date = New Date(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour, Hora2.Value.Minute, Hora2.Value.Second)
            ' The optional fragments are built in a fixed order: Dia1 and Dia2 first, then
            ' TipoPago, Seccion, Producto, Venta, Vendedores, Cajas, Clientes, Descripcion and
            ' TipoDoc. OleDb binds ? marks by position, not by name, so every parameter list below
            ' must be added in this same order. With no payment type chosen, the fragment excludes
            ' CodTipoPago 6 and needs no parameter.
            InicioCarga.Cadena = IIf(TipoPago.Text = "", " and Pagos.CodTipoPago <> 6 ", " and Pagos.CodTipoPago = ?") +
                        IIf(Seccion.Text = "", "", " and historico.CodSeccion = ?") +
                        IIf(Producto.Text = "", "", " and Historico.CodBarras = ?") +
                        IIf(Venta.Text = "", "", " and historico.NroVenta = ?") +
                        IIf(Vendedores.Text = "", "", " and historico.CodVendedor = ?") +
                        IIf(Cajas.Text = "", "", " and Pagos.NroCaja = ?") +
                        IIf(Clientes.Text = "", "", " and Pagos.CodCliente = ?") +
                         IIf(Descripcion.Text = "", "", " and historico.Descripcion = ?") + IIf(ComboDoc.Text = "", "", " and Historico.TipoFactura = ?")
            ' Both fields are reset before any query runs, so a failure part way through does not
            ' leave the previous load's values in them.
            Total = 0
            Descuento = 0
            Dim comando As OleDbCommand
            ' In credit-note mode the grid gets exactly nine named columns, with TasaIVA renamed
            ' to the text of the IVA setting. That setting is concatenated raw, so it must be a
            ' valid SQL alias. The added columns at the end of this method depend on this
            ' nine-column count.
            If InicioCarga.NotaCredito = True Then
                comando = New OleDbCommand("Select distinct  Historico.NroVenta, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                        "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA as " + My.Settings.IVA + ", Historico.NroOrden" +
                        " from Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa" +
                        " where (Historico.Fecha >=?) and (Historico.Fecha <=?) " + InicioCarga.Cadena +
                        " order by Historico.NroOrden", InicioCarga.dbConnection)
            Else
                ' Otherwise every Historico column is shown, newest date and sale first. DISTINCT
                ' removes the copies the join creates when one sale has several matching Pagos
                ' rows.
                comando = New OleDbCommand("SELECT distinct Historico.* FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa" +
                        " where (Historico.Fecha >=?) and (Historico.Fecha <=?) " + InicioCarga.Cadena +
                        " order by Historico.Fecha DESC , Historico.NroVenta DESC , Historico.NroOrden", InicioCarga.dbConnection)
            End If

            ' The date bounds are always the first two positional parameters, matching the two
            ' Fecha placeholders that come before the Cadena fragment.
            comando.Parameters.Add("@Dia1", OleDbType.Date).Value = date1
            comando.Parameters.Add("@Dia2", OleDbType.Date).Value = date2
            ' Each optional parameter is added only when its control has text, using the same test
            ' that built Cadena. Non-numeric text in a field passed through CInt throws and ends
            ' the load in the outer Catch.
            If TipoPago.Text <> "" Then
                comando.Parameters.Add("@TipoPago", OleDbType.Integer).Value = CInt(TipoPago.SelectedValue)
            End If
            If Seccion.Text <> "" Then
                comando.Parameters.Add("@Seccion", OleDbType.Integer).Value = CInt(Seccion.SelectedValue)
            End If
            If Producto.Text <> "" Then
                comando.Parameters.Add("@Producto", OleDbType.WChar, 13).Value = Producto.Text
            End If
            If Venta.Text <> "" Then
                comando.Parameters.Add("@Venta", OleDbType.Integer).Value = CInt(Venta.Text)
            End If
            If Vendedores.Text <> "" Then
                comando.Parameters.Add("@Vendedores", OleDbType.Integer).Value = CInt(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                comando.Parameters.Add("@Cajas", OleDbType.Integer).Value = CInt(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                comando.Parameters.Add("@Clientes", OleDbType.Integer).Value = CInt(Clientes.Text)
            End If
            If Descripcion.Text <> "" Then
                comando.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ComboDoc.Text <> "" Then
                ' The document filter binds the number worked out from the printer type above, not
                ' the combo text.
                comando.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
            End If
            ' Fill adds to whatever the table already holds, so clearing it first keeps rows from
            ' the previous search out of the grid.
            HistoricodbDatatable.Clear()
            HistoricodbAdapter.SelectCommand = comando
            ' Fill opens the connection if it is closed and closes it again afterwards.
            HistoricodbAdapter.Fill(HistoricodbDatatable)
            grdDataGridDetalles.DataSource = HistoricodbDatatable
            grdDataGridDetalles.Focus()

            ' Cadena is rebuilt for the summary queries and differs only in its last term: with no
            ' document chosen, it excludes TipoFactura '5'. The totals can therefore leave out
            ' rows the grid still shows. This version is what remains in InicioCarga.Cadena after
            ' the method ends.
            InicioCarga.Cadena = IIf(TipoPago.Text = "", " and Pagos.CodTipoPago <> 6 ", " and Pagos.CodTipoPago = ?") +
                             IIf(Seccion.Text = "", "", " and historico.CodSeccion = ?") +
                             IIf(Producto.Text = "", "", " and Historico.CodBarras = ?") +
                             IIf(Venta.Text = "", "", " and historico.NroVenta = ?") +
                             IIf(Vendedores.Text = "", "", " and historico.CodVendedor = ?") +
                             IIf(Cajas.Text = "", "", " and Pagos.NroCaja = ?") +
                             IIf(Clientes.Text = "", "", " and Pagos.CodCliente = ?") +
                             IIf(Descripcion.Text = "", "", " and historico.Descripcion = ?") + IIf(ComboDoc.Text = "", " and Historico.TipoFactura <> '5'", " and Historico.TipoFactura = ?")
            ' Sums PrecioVenta over lines whose CodOperacion is '+' or 'C'. The inner GROUP BY
            ' over every selected column plus Fecha collapses join duplicates. A line worth 100 in
            ' a sale with two matching Pagos rows appears twice after the join, once after
            ' grouping, and adds 100, not 200.
            comando = New OleDbCommand("Select sum(PrecioVenta) as Total FROM (SELECT Historico.NroVenta, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                        "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA as " + My.Settings.IVA + ", Historico.NroOrden" +
                        " FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa" +
                        " where ( Codoperacion='+' or codoperacion='C' ) and  (Historico.Fecha >=?) and (Historico.Fecha <=?) " + InicioCarga.Cadena +
                        " group by Historico.NroVenta, Historico.Fecha, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                        "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA, Historico.NroOrden" +
                        " order by Historico.Fecha DESC , Historico.NroVenta DESC , Historico.NroOrden)", InicioCarga.dbConnection)

            ' This is the same parameter sequence as the grid query. The extra CodOperacion test
            ' has no placeholder, so the positions are unchanged.
            comando.Parameters.Add("@Dia1", OleDbType.Date).Value = date1
            comando.Parameters.Add("@Dia2", OleDbType.Date).Value = date2
            If TipoPago.Text <> "" Then
                comando.Parameters.Add("@TipoPago", OleDbType.Integer).Value = CInt(TipoPago.SelectedValue)
            End If
            If Seccion.Text <> "" Then
                comando.Parameters.Add("@Seccion", OleDbType.Integer).Value = CInt(Seccion.SelectedValue)
            End If
            If Producto.Text <> "" Then
                comando.Parameters.Add("@Producto", OleDbType.WChar, 13).Value = Producto.Text
            End If
            If Venta.Text <> "" Then
                comando.Parameters.Add("@Venta", OleDbType.Integer).Value = CInt(Venta.Text)
            End If
            If Vendedores.Text <> "" Then
                comando.Parameters.Add("@Vendedores", OleDbType.Integer).Value = CInt(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                comando.Parameters.Add("@Cajas", OleDbType.Integer).Value = CInt(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                comando.Parameters.Add("@Clientes", OleDbType.Integer).Value = CInt(Clientes.Text)
            End If
            If Descripcion.Text <> "" Then
                comando.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ComboDoc.Text <> "" Then
                comando.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
            End If
            SumaTotalDataTable.Clear()
            SumaTotalAdapter.SelectCommand = comando
            SumaTotalAdapter.Fill(SumaTotalDataTable)
            Total = 0
            ' The outer SUM always returns one row and holds NULL when nothing matched. Row 0 is
            ' therefore read directly, and a NULL leaves Total at 0.
            If Not IsDBNull(SumaTotalDataTable.Rows(0)("Total")) Then
                Total = SumaTotalDataTable.Rows(0)("Total")
            End If

            ' Same shape as the previous sum, but restricted to CodOperacion '-' or 'B'. The
            ' result is stored in Descuento.
            comando = New OleDbCommand("Select sum(PrecioVenta) as Total FROM (SELECT Historico.NroVenta, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                        "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA as " + My.Settings.IVA + ", Historico.NroOrden" +
                        " FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa" +
                        " where ( Codoperacion='-' or codoperacion='B' ) and  (Historico.Fecha >=?) and (Historico.Fecha <=?) " + InicioCarga.Cadena +
                        " group by Historico.NroVenta, Historico.Fecha, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                        "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA, Historico.NroOrden" +
                        " order by Historico.Fecha DESC , Historico.NroVenta DESC , Historico.NroOrden)", InicioCarga.dbConnection)
            comando.Parameters.Add("@Dia1", OleDbType.Date).Value = date1
            comando.Parameters.Add("@Dia2", OleDbType.Date).Value = date2
            If TipoPago.Text <> "" Then
                comando.Parameters.Add("@TipoPago", OleDbType.Integer).Value = CInt(TipoPago.SelectedValue)
            End If
            If Seccion.Text <> "" Then
                comando.Parameters.Add("@Seccion", OleDbType.Integer).Value = CInt(Seccion.SelectedValue)
            End If
            If Producto.Text <> "" Then
                comando.Parameters.Add("@Producto", OleDbType.WChar, 13).Value = Producto.Text
            End If
            If Venta.Text <> "" Then
                comando.Parameters.Add("@Venta", OleDbType.Integer).Value = CInt(Venta.Text)
            End If
            If Vendedores.Text <> "" Then
                comando.Parameters.Add("@Vendedores", OleDbType.Integer).Value = CInt(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                comando.Parameters.Add("@Cajas", OleDbType.Integer).Value = CInt(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                comando.Parameters.Add("@Clientes", OleDbType.Integer).Value = CInt(Clientes.Text)
            End If
            If Descripcion.Text <> "" Then
                comando.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ComboDoc.Text <> "" Then
                comando.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
            End If
            RestaTotalDataTable.Clear()
            RestaTotalAdapter.SelectCommand = comando
            RestaTotalAdapter.Fill(RestaTotalDataTable)

            Descuento = 0
            If Not IsDBNull(RestaTotalDataTable.Rows(0)("Total")) Then
                Descuento = RestaTotalDataTable.Rows(0)("Total")
            End If

            ' Descuento is added to Total, not subtracted, so the label shows the plain sum of
            ' both groups of PrecioVenta. The format is currency with InicioCarga.D decimals; a D
            ' of 2 gives the format string C2.
            JRBtnNet6.Texto = "Total: " & Microsoft.VisualBasic.Format(Total + Descuento, "C" & InicioCarga.D)

            ' Counts the distinct sale numbers that have at least one '+' line within the filters.
            ' Each returned row is one sale, and the row count goes into Total.
            comando = New OleDbCommand("Select distinct Historico.NroVenta  FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa Where ( Codoperacion='+' ) and " +
            " (Historico.Fecha >=?) and (Historico.Fecha <=?) " + InicioCarga.Cadena +
            " group by Historico.NroVenta, Historico.Fecha,Historico.Codoperacion", InicioCarga.dbConnection)
            comando.Parameters.Add("@Dia1", OleDbType.Date).Value = date1
            comando.Parameters.Add("@Dia2", OleDbType.Date).Value = date2

            If TipoPago.Text <> "" Then
                comando.Parameters.Add("@TipoPago", OleDbType.Integer).Value = CInt(TipoPago.SelectedValue)
            End If
            If Seccion.Text <> "" Then
                comando.Parameters.Add("@Seccion", OleDbType.Integer).Value = CInt(Seccion.SelectedValue)
            End If
            If Producto.Text <> "" Then
                comando.Parameters.Add("@Producto", OleDbType.WChar, 13).Value = Producto.Text
            End If
            If Venta.Text <> "" Then
                comando.Parameters.Add("@Venta", OleDbType.Integer).Value = CInt(Venta.Text)
            End If
            If Vendedores.Text <> "" Then
                comando.Parameters.Add("@Vendedores", OleDbType.Integer).Value = CInt(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                comando.Parameters.Add("@Cajas", OleDbType.Integer).Value = CInt(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                comando.Parameters.Add("@Clientes", OleDbType.Integer).Value = CInt(Clientes.Text)
            End If
            If Descripcion.Text <> "" Then
                comando.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ComboDoc.Text <> "" Then
                comando.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
            End If
            TotalItemsDataTable.Clear()
            TotalItemsAdapter.SelectCommand = comando
            TotalItemsAdapter.Fill(TotalItemsDataTable)
            Total = 0
            Total = TotalItemsDataTable.Rows.Count

            ' Repeats the grid selection with the summary filter, including the TipoFactura '5'
            ' exclusion when no document is chosen, and reuses TotalItemsDataTable. Its row count
            ' replaces the sale count in Total and is what the Items label shows.
            comando = New OleDbCommand("SELECT distinct Historico.* FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa" +
                                       " where (Historico.Fecha >=?) and (Historico.Fecha <=?) " + InicioCarga.Cadena +
                                       " order by Historico.Fecha DESC , Historico.NroVenta DESC , Historico.NroOrden desc", InicioCarga.dbConnection)

            comando.Parameters.Add("@Dia1", OleDbType.Date).Value = date1
            comando.Parameters.Add("@Dia2", OleDbType.Date).Value = date2
            If TipoPago.Text <> "" Then
                comando.Parameters.Add("@TipoPago", OleDbType.Integer).Value = CInt(TipoPago.SelectedValue)
            End If
            If Seccion.Text <> "" Then
                comando.Parameters.Add("@Seccion", OleDbType.Integer).Value = CInt(Seccion.SelectedValue)
            End If
            If Producto.Text <> "" Then
                comando.Parameters.Add("@Producto", OleDbType.WChar, 13).Value = Producto.Text
            End If
            If Venta.Text <> "" Then
                comando.Parameters.Add("@Venta", OleDbType.Integer).Value = CInt(Venta.Text)
            End If
            If Vendedores.Text <> "" Then
                comando.Parameters.Add("@Vendedores", OleDbType.Integer).Value = CInt(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                comando.Parameters.Add("@Cajas", OleDbType.Integer).Value = CInt(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                comando.Parameters.Add("@Clientes", OleDbType.Integer).Value = CInt(Clientes.Text)
            End If
            If Descripcion.Text <> "" Then
                comando.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ComboDoc.Text <> "" Then
                comando.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
            End If
            TotalItemsDataTable.Clear()
            TotalItemsAdapter.SelectCommand = comando
            TotalItemsAdapter.Fill(TotalItemsDataTable)
            Total = 0
            Total = TotalItemsDataTable.Rows.Count

            JrBtnNet1.Texto = "Items: " + Microsoft.VisualBasic.Format(Total, "0")

            ' Sums unidades over '+' lines, grouped the same way as the money sums, so join
            ' duplicates are counted once.
            comando = New OleDbCommand("Select sum(unidades) as Total  FROM (SELECT Historico.NroVenta, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                        "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA as " + My.Settings.IVA + ", Historico.NroOrden" +
                        " FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa" +
                        " where ( Codoperacion='+' ) and (Historico.Fecha >=?) and (Historico.Fecha <=?) " + InicioCarga.Cadena +
                        " group by Historico.NroVenta, Historico.Fecha, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                        "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA, Historico.NroOrden" +
                        " order by Historico.Fecha DESC , Historico.NroVenta DESC , Historico.NroOrden)", InicioCarga.dbConnection)
            comando.Parameters.Add("@Dia1", OleDbType.Date).Value = date1
            comando.Parameters.Add("@Dia2", OleDbType.Date).Value = date2
            If TipoPago.Text <> "" Then
                comando.Parameters.Add("@TipoPago", OleDbType.Integer).Value = CInt(TipoPago.SelectedValue)
            End If
            If Seccion.Text <> "" Then
                comando.Parameters.Add("@Seccion", OleDbType.Integer).Value = CInt(Seccion.SelectedValue)
            End If
            If Producto.Text <> "" Then
                comando.Parameters.Add("@Producto", OleDbType.WChar, 13).Value = Producto.Text
            End If
            If Venta.Text <> "" Then
                comando.Parameters.Add("@Venta", OleDbType.Integer).Value = CInt(Venta.Text)
            End If
            If Vendedores.Text <> "" Then
                comando.Parameters.Add("@Vendedores", OleDbType.Integer).Value = CInt(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                comando.Parameters.Add("@Cajas", OleDbType.Integer).Value = CInt(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                comando.Parameters.Add("@Clientes", OleDbType.Integer).Value = CInt(Clientes.Text)
            End If
            If Descripcion.Text <> "" Then
                comando.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ComboDoc.Text <> "" Then
                comando.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
            End If
            TotalArticulosDataTable.Clear()
            TotalArticulosAdapter.SelectCommand = comando
            TotalArticulosAdapter.Fill(TotalArticulosDataTable)

            ' ArticulosUnitarios starts at 0 and stays 0 when the sum is NULL, which happens when
            ' no '+' line matched.
            ArticulosUnitarios = 0
            If TotalArticulosDataTable.Rows.Count > 0 Then
                If Not IsDBNull(TotalArticulosDataTable.Rows(0)("Total")) Then
                    ArticulosUnitarios = TotalArticulosDataTable.Rows(0)("Total")
                End If
            End If

            ' Sums unidades over '-' lines with the same filters, reusing TotalArticulosDataTable
            ' after clearing it.
            comando = New OleDbCommand("Select sum(unidades) as Total  FROM (SELECT Historico.NroVenta, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                        "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA as " + My.Settings.IVA + ", Historico.NroOrden" +
                        " FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa" +
                        " where ( Codoperacion='-' ) and (Historico.Fecha >=?) and (Historico.Fecha <=?) " + InicioCarga.Cadena +
                        " group by Historico.NroVenta, Historico.Fecha, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                        "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA, Historico.NroOrden" +
                        " order by Historico.Fecha DESC , Historico.NroVenta DESC , Historico.NroOrden)", InicioCarga.dbConnection)
            comando.Parameters.Add("@Dia1", OleDbType.Date).Value = date1
            comando.Parameters.Add("@Dia2", OleDbType.Date).Value = date2
            If TipoPago.Text <> "" Then
                comando.Parameters.Add("@TipoPago", OleDbType.Integer).Value = CInt(TipoPago.SelectedValue)
            End If
            If Seccion.Text <> "" Then
                comando.Parameters.Add("@Seccion", OleDbType.Integer).Value = CInt(Seccion.SelectedValue)
            End If
            If Producto.Text <> "" Then
                comando.Parameters.Add("@Producto", OleDbType.WChar, 13).Value = Producto.Text
            End If
            If Venta.Text <> "" Then
                comando.Parameters.Add("@Venta", OleDbType.Integer).Value = CInt(Venta.Text)
            End If
            If Vendedores.Text <> "" Then
                comando.Parameters.Add("@Vendedores", OleDbType.Integer).Value = CInt(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                comando.Parameters.Add("@Cajas", OleDbType.Integer).Value = CInt(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                comando.Parameters.Add("@Clientes", OleDbType.Integer).Value = CInt(Clientes.Text)
            End If
            If Descripcion.Text <> "" Then
                comando.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ComboDoc.Text <> "" Then
                comando.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
            End If
            TotalArticulosDataTable.Clear()
            TotalArticulosAdapter.SelectCommand = comando
            TotalArticulosAdapter.Fill(TotalArticulosDataTable)

            If TotalArticulosDataTable.Rows.Count > 0 Then
                If Not IsDBNull(TotalArticulosDataTable.Rows(0)("Total")) Then
                    ' The '-' sum is added to the '+' sum, not subtracted, whatever sign unidades
                    ' carries on those lines.
                    ArticulosUnitarios = ArticulosUnitarios + TotalArticulosDataTable.Rows(0)("Total")
                End If
            End If

            ' Counts '+' lines whose CodUnidad is not 1, after the same grouping. COUNT skips NULL
            ' unidades and returns 0 rather than NULL when nothing matches.
            comando = New OleDbCommand("Select count(unidades) as Total  FROM (SELECT Historico.NroVenta, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                                       "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA as " + My.Settings.IVA + ", Historico.NroOrden" +
                                       " FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa" +
                                       " where (CodUnidad<>1) and ( Codoperacion='+' ) and (Historico.Fecha >=?) and (Historico.Fecha <=?) " + InicioCarga.Cadena +
                                       " group by Historico.NroVenta, Historico.Fecha, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                                       "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA, Historico.NroOrden" +
                                       " order by Historico.Fecha DESC , Historico.NroVenta DESC , Historico.NroOrden)", InicioCarga.dbConnection)
            comando.Parameters.Add("@Dia1", OleDbType.Date).Value = date1
            comando.Parameters.Add("@Dia2", OleDbType.Date).Value = date2
            If TipoPago.Text <> "" Then
                comando.Parameters.Add("@TipoPago", OleDbType.Integer).Value = CInt(TipoPago.SelectedValue)
            End If
            If Seccion.Text <> "" Then
                comando.Parameters.Add("@Seccion", OleDbType.Integer).Value = CInt(Seccion.SelectedValue)
            End If
            If Producto.Text <> "" Then
                comando.Parameters.Add("@Producto", OleDbType.WChar, 13).Value = Producto.Text
            End If
            If Venta.Text <> "" Then
                comando.Parameters.Add("@Venta", OleDbType.Integer).Value = CInt(Venta.Text)
            End If
            If Vendedores.Text <> "" Then
                comando.Parameters.Add("@Vendedores", OleDbType.Integer).Value = CInt(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                comando.Parameters.Add("@Cajas", OleDbType.Integer).Value = CInt(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                comando.Parameters.Add("@Clientes", OleDbType.Integer).Value = CInt(Clientes.Text)
            End If
            If Descripcion.Text <> "" Then
                comando.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ComboDoc.Text <> "" Then
                comando.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
            End If
            TotalArticulosDataTable.Clear()
            TotalArticulosAdapter.SelectCommand = comando
            TotalArticulosAdapter.Fill(TotalArticulosDataTable)

            ArticulosAGranel = 0
            If TotalArticulosDataTable.Rows.Count > 0 Then
                If Not IsDBNull(TotalArticulosDataTable.Rows(0)("Total")) Then
                    ArticulosAGranel = TotalArticulosDataTable.Rows(0)("Total")
                End If
            End If

            ' Counts the matching '-' lines whose CodUnidad is not 1. Unlike the unit sums, this
            ' count is subtracted: 5 '+' lines and 2 '-' lines leave ArticulosAGranel at 3.
            comando = New OleDbCommand("Select count(unidades) as Total  FROM (SELECT Historico.NroVenta, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                                       "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA as " + My.Settings.IVA + ", Historico.NroOrden" +
                                       " FROM Historico INNER JOIN Pagos ON Historico.NroVenta = Pagos.codventa" +
                                       " where (CodUnidad<>1) and ( Codoperacion='-' ) and (Historico.Fecha >=?) and (Historico.Fecha <=?) " + InicioCarga.Cadena +
                                       " group by Historico.NroVenta, Historico.Fecha, Historico.Descripcion, Historico.unidades, Historico.PrecioUnitario, " +
                                       "Historico.PrecioVenta, Historico.CodBarras, Historico.CodOperacion, Historico.TasaIVA, Historico.NroOrden" +
                                       " order by Historico.Fecha DESC , Historico.NroVenta DESC , Historico.NroOrden desc)", InicioCarga.dbConnection)
            comando.Parameters.Add("@Dia1", OleDbType.Date).Value = date1
            comando.Parameters.Add("@Dia2", OleDbType.Date).Value = date2
            If TipoPago.Text <> "" Then
                comando.Parameters.Add("@TipoPago", OleDbType.Integer).Value = CInt(TipoPago.SelectedValue)
            End If
            If Seccion.Text <> "" Then
                comando.Parameters.Add("@Seccion", OleDbType.Integer).Value = CInt(Seccion.SelectedValue)
            End If
            If Producto.Text <> "" Then
                comando.Parameters.Add("@Producto", OleDbType.WChar, 13).Value = Producto.Text
            End If
            If Venta.Text <> "" Then
                comando.Parameters.Add("@Venta", OleDbType.Integer).Value = CInt(Venta.Text)
            End If
            If Vendedores.Text <> "" Then
                comando.Parameters.Add("@Vendedores", OleDbType.Integer).Value = CInt(Vendedores.Text)
            End If
            If Cajas.Text <> "" Then
                comando.Parameters.Add("@Cajas", OleDbType.Integer).Value = CInt(Cajas.Text)
            End If
            If Clientes.Text <> "" Then
                comando.Parameters.Add("@Clientes", OleDbType.Integer).Value = CInt(Clientes.Text)
            End If
            If Descripcion.Text <> "" Then
                comando.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ComboDoc.Text <> "" Then
                comando.Parameters.Add("@TipoDoc", OleDbType.Integer).Value = InicioCarga.TipoDocImpreso
            End If
            TotalArticulosDataTable.Clear()
            TotalArticulosAdapter.SelectCommand = comando
            TotalArticulosAdapter.Fill(TotalArticulosDataTable)

            If TotalArticulosDataTable.Rows.Count > 0 Then
                If Not IsDBNull(TotalArticulosDataTable.Rows(0)("Total")) Then
                    ArticulosAGranel = ArticulosAGranel - TotalArticulosDataTable.Rows(0)("Total")
                End If
            End If



            ' Shows the unit total with at most one decimal, so 7.5 shows as 7.5 and 7 as 7.
            JrBtnNet2.Texto = "Unidades: " & Microsoft.VisualBasic.Format(ArticulosUnitarios, "0.#")

            ' In credit-note mode the extra columns are created once. Later loads find them at
            ' index 9 and stop early.
            If InicioCarga.NotaCredito = True Then
                Dim i As Byte
                ' Index 9 is the first position after the nine credit-note columns, numbered 0 to
                ' 8, when the grid generates one column per selected field.
                i = 9
                Try
                    ' If column 9 already exists with this name, the method returns at once, so
                    ' Button8, Comprobante and InicioCarga.MOk are not reached on that load. If
                    ' column 9 exists under another name, nothing is added and execution continues
                    ' after the Try.
                    If grdDataGridDetalles.Columns(i).Name = "Selección" Then
                        Exit Sub
                    End If
                Catch ex As Exception
                    ' Reaching this Catch means Columns(9) was out of range, which signals that
                    ' the extra columns still have to be created. The new column is appended after
                    ' the existing nine, so it lands at index 9.
                    Dim col As New DataGridViewCheckBoxColumn
                    grdDataGridDetalles.Columns.Add(col)
                    grdDataGridDetalles.Columns(i).Name = "Selección"

                    grdDataGridDetalles.Columns(i).HeaderText = "Selección"
                    grdDataGridDetalles.Columns(i).Width = 100
                    grdDataGridDetalles.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    grdDataGridDetalles.Columns(i).Visible = True
                    grdDataGridDetalles.Columns(i).DefaultCellStyle.BackColor = Color.Beige
                    ' DisplayIndex 0 shows the check box first on screen, while its index in
                    ' Columns stays 9.
                    grdDataGridDetalles.Columns(i).DisplayIndex = 0
                    grdDataGridDetalles.Columns(i).ReadOnly = False


                    Dim coll As New DataGridViewTextBoxColumn
                    ' The returned-quantity column is appended next and lands at index 10.
                    ' DisplayIndex 1 places it right after the check box.
                    i = i + 1
                    grdDataGridDetalles.Columns.Add(coll)
                    grdDataGridDetalles.Columns(i).Name = "Cantidad"
                    grdDataGridDetalles.Columns(i).HeaderText = "Cantidad Devuelta"
                    grdDataGridDetalles.Columns(i).Width = 100
                    grdDataGridDetalles.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    grdDataGridDetalles.Columns(i).Visible = True
                    grdDataGridDetalles.Columns(i).DefaultCellStyle.BackColor = Color.WhiteSmoke
                    grdDataGridDetalles.Columns(i).DisplayIndex = 1
                    grdDataGridDetalles.Columns(i).ReadOnly = False
                End Try
                ' The credit-note controls are shown in this mode and hidden otherwise, so
                ' switching modes between loads updates them.
                Button8.Visible = True
                Comprobante.Visible = True
            Else
                Button8.Visible = False
                Comprobante.Visible = False
            End If
            ' MOk runs only when every query succeeded and the method did not return early.
            InicioCarga.MOk()
        Catch ex As Exception
            ' Any failure in the queries or conversions ends the load with only the error text
            ' shown. Results filled before the failure stay as they are, and MOk is skipped.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
