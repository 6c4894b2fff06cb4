' Runs the supplier-payments viewer. Buttons fill the filter controls, either from the selected
' grid row or from the ItemSel picker, and CargarGrilla turns those controls into three OleDb
' queries over PagosProveedores. The first query fills grdDataGrid and gives the document count,
' the second sums TotalCompra for the total label, and the third counts distinct CodCompra for the
' purchases label. State is shared through the form's controls and fields such as Cadena,
' TipoDocImpreso and Total, which CargarGrilla rewrites on each call. The picker buttons talk to
' ItemSel through Sel, which is set before its dialog, and Salida and NroItem, which are read
' after it.
Imports System.Data.OleDb
Partial Public Class VisorPagosCompras
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        On Error GoTo ErrorCargar
        ' An error while copying the row or loading the grid restores the cursor and shows the
        ' message; empty cells clear their filter.
        If grdDataGrid.CurrentRow Is Nothing OrElse IsNothing(grdDataGrid.CurrentRow.Cells(0).Value) Then Exit Sub
        Compra.Text = grdDataGrid.CurrentRow.Cells("CodCompra").Value & ""
        ' Hora and Fecha both take the full timestamp because CargarGrilla builds each end of the
        ' range from the date part of Fecha and the time part of Hora.
        Hora1.Value = CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value)
        ' Both ends of the range are inclusive and the dates take the same two moments, so the
        ' filter narrows to one second, e.g. 10:15:30 to 10:15:31, or 23:59:59 to 00:00:00 of the
        ' next day.
        Hora2.Value = DateAdd(DateInterval.Second, 1, CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value))
        Fecha1.Value = CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value)
        Fecha2.Value = DateAdd(DateInterval.Second, 1, CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value))
        Proveedores.Text = grdDataGrid.CurrentRow.Cells("CodProveedor").Value & ""
        Cajas.Text = grdDataGrid.CurrentRow.Cells("NroCaja").Value & ""
        Vendedores.Text = grdDataGrid.CurrentRow.Cells("CodVendedor").Value & ""
        ' Reloads with the filters now pinned to this row; an error raised inside CargarGrilla
        ' also lands in ErrorCargar.
        CargarGrilla()
        Exit Sub
ErrorCargar:
        MOk()
        MsgBox(Err.Description)
    End Sub

    Private Sub Button4_Click(sender As Object, e As System.EventArgs) Handles Button4.Click
        Limpiar2()
        CargarGrilla()
    End Sub

    Private Sub Button3_Click(sender As Object, e As System.EventArgs) Handles Button3.Click
        ' Each failing assignment is skipped, so with no current row the details form keeps its
        ' previous filter values and the question below is still asked.
        On Error Resume Next
        VisorDetallesCompras.Hora1.Value = CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value)
        VisorDetallesCompras.Hora2.Value = DateAdd(DateInterval.Second, 1, CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value))
        VisorDetallesCompras.Fecha1.Value = CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value)
        VisorDetallesCompras.Fecha2.Value = DateAdd(DateInterval.Second, 1, CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value))

        VisorDetallesCompras.Compra.Text = grdDataGrid.CurrentRow.Cells("CodCompra").Value & ""
        VisorDetallesCompras.Proveedor.Text = grdDataGrid.CurrentRow.Cells("CodProveedor").Value & ""
        VisorDetallesCompras.Cajas.Text = grdDataGrid.CurrentRow.Cells("NroCaja").Value & ""
        VisorDetallesCompras.Vendedores.Text = grdDataGrid.CurrentRow.Cells("CodVendedor").Value & ""

        ' The other form's filters are already set at this point, so answering No leaves them
        ' changed but does not show the form.
        Dim PreguntaImprimir = MsgBox("Este listado puede tardar mucho tiempo dependiendo del las fechas seleccionadas, ¿Continuar?", MsgBoxStyle.YesNo)
        If PreguntaImprimir = MsgBoxResult.No Then Exit Sub

        ' VisorDetallesCompras is the default form instance, opened as an MDI child of Principal.
        VisorDetallesCompras.MdiParent = Principal
        VisorDetallesCompras.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As System.EventArgs) Handles Button6.Click
        ' ItemSel reads Sel while its modal dialog runs. Afterwards, Vendedores takes NroItem only
        ' when Salida is true. Disposing the default instance makes its next use create a fresh
        ' form.
        Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then Vendedores.Text = NroItem
    End Sub

    Private Sub Button5_Click(sender As Object, e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
    Private Sub Button7_Click(sender As Object, e As System.EventArgs) Handles Button7.Click
        ' This follows the same picker pattern with Sel = 9 for suppliers, and Sel is set back to
        ' 0 once the result has been read.
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then Proveedores.Text = NroItem
        Sel = 0
    End Sub

    Sub CargarGrilla()
        'Cargamos la grilla
        Try
            ' If SelectedValue cannot be converted, the empty Catch leaves TipoDocImpreso at 0.
            ' Every Impresora value takes the selected document type.
            TipoDocImpreso = 0
            Select Case Impresora
                Case 0 'Sin Impresión
                    TipoDocImpreso = TipoFacturaODocumento.SelectedValue
                Case 2 'presupuesto
                    TipoDocImpreso = TipoFacturaODocumento.SelectedValue
                Case 1, 3, 4 'presupuesto en impresora fiscal 
                    TipoDocImpreso = TipoFacturaODocumento.SelectedValue
                Case Else
                    TipoDocImpreso = TipoFacturaODocumento.SelectedValue
            End Select
        Catch ex As Exception
        End Try
        'Cargamos la grilla
        Dim TempoAdapter As OleDbCommand
        ' Joins the date of Fecha with the time of Hora, and milliseconds are dropped. For
        ' example, Fecha1 on 12 March at any hour with Hora1 at 08:00:00 gives 12 March 08:00:00.
        Dim Dia1 As New Date(Fecha1.Value.Year, Fecha1.Value.Month, Fecha1.Value.Day, Hora1.Value.Hour, Hora1.Value.Minute, Hora1.Value.Second)
        Dim Dia2 As New Date(Fecha2.Value.Year, Fecha2.Value.Month, Fecha2.Value.Day, Hora2.Value.Hour, Hora2.Value.Minute, Hora2.Value.Second)

        CambiarCursor()
        ' OleDb binds ? placeholders by position, not by name, so each clause added here needs a
        ' matching Parameters.Add below, in the same order. An empty TipoPago adds no parameter
        ' but excludes type code 6.
        Cadena = IIf(TipoPago.Text = "", " and TiposDePagos.Codigo <> 6 ", " and TiposDePagos.TiposDePago = ? ") +
                 IIf(Vendedores.Text = "", "", " and CodVendedor = ? ") +
                 IIf(Cajas.Text = "", "", " and NroCaja = ? ") +
                 IIf(Proveedores.Text = "", "", " and CodProveedor = ? ") +
                 IIf(Compra.Text = "", "", " and CodCompra = ? ") +
                 IIf(TipoFacturaODocumento.Text = "", "", " and CodTipoFactura = ?")


        ' The left joins keep payments that have no matching type or document. Their joined
        ' columns are Null, so the default TiposDePagos.Codigo <> 6 test is not true for them and
        ' they drop out.
        TempoAdapter = New OleDbCommand("Select PagosProveedores.*, TiposDePagos.TiposDePago, Documentos.TipoDocumento  from " +
                                            "((PagosProveedores Left join TiposDePagos on PagosProveedores.CodTipoPago=TiposDePagos.Codigo)" +
                                            " left join Documentos on PagosProveedores.CodTipoFactura=Documentos.Codigo)  where" +
                                            " (PagosProveedores.Fecha >=? ) and (PagosProveedores.Fecha <=?) " _
                                            + Cadena + " order by Fecha Desc, CodCompra Desc", dbConnection)

        ' The two date parameters come first because the range placeholders precede Cadena in the
        ' SQL text.
        TempoAdapter.Parameters.Add("@Dia1", OleDbType.Date).Value = Dia1
        TempoAdapter.Parameters.Add("@Dia2", OleDbType.Date).Value = Dia2
        If TipoPago.Text <> "" Then TempoAdapter.Parameters.Add("@TiposDePagos", OleDbType.WChar, 25).Value = TipoPago.Text
        ' Val reads leading digits only, so "12abc" sends 12 and non-numeric text sends 0.
        If Vendedores.Text <> "" Then TempoAdapter.Parameters.Add("@Vendedores", OleDbType.Integer).Value = Val(Vendedores.Text)
        If Cajas.Text <> "" Then TempoAdapter.Parameters.Add("@Cajas", OleDbType.Integer).Value = Val(Cajas.Text)
        If Proveedores.Text <> "" Then TempoAdapter.Parameters.Add("@Proveedor", OleDbType.Integer).Value = Val(Proveedores.Text)
        If Compra.Text <> "" Then TempoAdapter.Parameters.Add("@Compra", OleDbType.Integer).Value = Val(Compra.Text)
        ' The value sent is TipoDocImpreso, not the combo text; it holds the selected value.
        If TipoFacturaODocumento.Text <> "" Then TempoAdapter.Parameters.Add("@CodTipoFactura", OleDbType.Integer).Value = TipoDocImpreso

        ' Clearing first keeps rows from an earlier filter from staying in the table after the new
        ' Fill.
        PagosdbDatatable.Clear()
        PagosdbAdapter.SelectCommand = TempoAdapter
        PagosdbAdapter.FillSchema(PagosdbDataset, SchemaType.Source, "PagosProveedores")
        PagosdbAdapter.Fill(PagosdbDatatable)
        grdDataGrid.DataSource = PagosdbDatatable

        grdDataGrid.Focus()

        ' This rebuilds the clauses for the total and purchase queries. Unlike the grid query, an
        ' empty document type here adds CodTipoFactura <> 5 and binds no parameter.
        Cadena = IIf(TipoPago.Text = "", " and TiposDePagos.Codigo <> 6 ", " and TiposDePagos.TiposDePago = ? ") +
                 IIf(Vendedores.Text = "", "", " and CodVendedor = ? ") +
                 IIf(Cajas.Text = "", "", " and NroCaja = ? ") +
                 IIf(Proveedores.Text = "", "", " and CodProveedor = ? ") +
                 IIf(Compra.Text = "", "", " and CodCompra = ? ") +
                 IIf(TipoFacturaODocumento.Text = "", " and CodTipoFactura <> 5 ", " and CodTipoFactura = ? ")

        ' The range is written as Access # date literals instead of parameters, so only the
        ' optional ? placeholders remain and no date parameters are added below.
        TempoAdapter = New OleDbCommand("Select sum(PagosProveedores.TotalCompra) as Total from " +
                                            "(PagosProveedores Left join TiposDePagos on PagosProveedores.CodTipoPago=TiposDePagos.Codigo)" +
                                            " where (PagosProveedores.Fecha >=#" + Fecha1.Value.ToString("MM/dd/yyyy") + " " + Hora1.Value.ToString("HH:mm:ss") +
                                            "# ) and (PagosProveedores.Fecha <=#" + Fecha2.Value.ToString("MM/dd/yyyy") + " " + Hora2.Value.ToString("HH:mm:ss") + "# )" + Cadena + "", dbConnection)

        If TipoPago.Text <> "" Then TempoAdapter.Parameters.Add("@TiposDePagos", OleDbType.WChar, 25).Value = TipoPago.Text
        If Vendedores.Text <> "" Then TempoAdapter.Parameters.Add("@Vendedores", OleDbType.Integer).Value = Val(Vendedores.Text)
        If Cajas.Text <> "" Then TempoAdapter.Parameters.Add("@Cajas", OleDbType.Integer).Value = Val(Cajas.Text)
        If Proveedores.Text <> "" Then TempoAdapter.Parameters.Add("@Proveedor", OleDbType.Integer).Value = Val(Proveedores.Text)
        If Compra.Text <> "" Then TempoAdapter.Parameters.Add("@Compra", OleDbType.Integer).Value = Val(Compra.Text)
        If TipoFacturaODocumento.Text <> "" Then TempoAdapter.Parameters.Add("@CodTipoFactura", OleDbType.Integer).Value = TipoDocImpreso


        SumaTotalDataTable.Clear()
        SumaTotalAdapter.SelectCommand = TempoAdapter
        SumaTotalAdapter.Fill(SumaTotalDataTable)
        Total = 0
        ' SUM over zero matching rows still returns one row, holding Null, so the check leaves
        ' Total at 0 and Rows(0) always exists.
        If Not IsDBNull(SumaTotalDataTable.Rows(0)("Total")) Then Total = SumaTotalDataTable.Rows(0)("Total")
        JRBtnNet6.Texto = "Total: " & Format(Total, "C" & D)

        'Cantidad de Documentos
        Total = 0
        ' Counts grid rows, which come from the query without the <> 5 exclusion. With no document
        ' type chosen, three payments of which one has type 5 show Documentos 3 while the total
        ' covers only two.
        Total = PagosdbDatatable.Rows.Count()
        JrBtnNet1.Texto = "Documentos: " & Format(Total, "0")

        Cadena = IIf(TipoPago.Text = "", " and TiposDePagos.Codigo <> 6 ", " and TiposDePagos.TiposDePago = ? ") +
               IIf(Vendedores.Text = "", "", " and CodVendedor = ? ") +
               IIf(Cajas.Text = "", "", " and NroCaja = ? ") +
               IIf(Proveedores.Text = "", "", " and CodProveedor = ? ") +
               IIf(Compra.Text = "", "", " and CodCompra = ? ") +
               IIf(TipoFacturaODocumento.Text = "", " and CodTipoFactura <> 5 ", " and CodTipoFactura = ? ")

        ' DISTINCT makes the row count a number of purchases rather than payments. For example,
        ' three payments on purchases 10, 10 and 11 give two rows.
        TempoAdapter = New OleDbCommand("select distinct CodCompra from " +
                                            "(PagosProveedores Left join TiposDePagos on PagosProveedores.CodTipoPago=TiposDePagos.Codigo)" +
                                            " where (PagosProveedores.Fecha >=#" + Fecha1.Value.ToString("MM/dd/yyyy") + " " + Hora1.Value.ToString("HH:mm:ss") +
                                            "# ) and (PagosProveedores.Fecha <=#" + Fecha2.Value.ToString("MM/dd/yyyy") + " " + Hora2.Value.ToString("HH:mm:ss") + "# )" + Cadena + "", dbConnection)

        If TipoPago.Text <> "" Then TempoAdapter.Parameters.Add("@TiposDePagos", OleDbType.WChar, 25).Value = TipoPago.Text
        If Vendedores.Text <> "" Then TempoAdapter.Parameters.Add("@Vendedores", OleDbType.Integer).Value = Val(Vendedores.Text)
        If Cajas.Text <> "" Then TempoAdapter.Parameters.Add("@Cajas", OleDbType.Integer).Value = Val(Cajas.Text)
        If Proveedores.Text <> "" Then TempoAdapter.Parameters.Add("@Proveedor", OleDbType.Integer).Value = Val(Proveedores.Text)
        If Compra.Text <> "" Then TempoAdapter.Parameters.Add("@Compra", OleDbType.Integer).Value = Val(Compra.Text)
        If TipoFacturaODocumento.Text <> "" Then TempoAdapter.Parameters.Add("@CodTipoFactura", OleDbType.Integer).Value = TipoDocImpreso

        TotalComprasDataTable.Clear()
        TotalComprasAdapter.SelectCommand = TempoAdapter
        TotalComprasAdapter.Fill(TotalComprasDataTable)
        Total = 0
        Total = TotalComprasDataTable.Rows.Count()
        JrBtnNet2.Texto = "Compras: " & Format(Total, "0")
        ' Pairs with CambiarCursor at the start and is reached only when all three fills succeed.
        MOk()
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub VisorPagosCompras_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Calls MOk once the form is visible, the same call that ends CargarGrilla and the error
        ' path.
        MOk()
    End Sub
End Class
