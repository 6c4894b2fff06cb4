' Loads one article from the database into the article maintenance form and computes its sale
' prices. CargaArticulos reloads the whole article table, finds the row whose bar code matches
' Buscar, and copies its columns into the form's controls. The CargaRubros, CargaMarcas,
' CargaUnidades, CargaEnvases and CargaProveedores methods reload a lookup table and show the name
' that matches a code already on the form. Their label output therefore depends on CargaArticulos
' having filled the code boxes first. The key and text handlers pass each field's number to Teclas
' and, in edit mode, recompute the three sale prices from cost, margin and IVA.
Imports System.Data.OleDb
Partial Friend Class ABMArticulos
    Inherits Form

    ''' <summary>
    ''' Shows the article whose bar code equals Buscar.Text, or blanks the form when no row matches.
    ''' The table is refilled from the adapter on every call, so each search sees the current
    ''' database contents.
    ''' </summary>
    Public Sub CargaArticulos()
        Dim column As DataColumn()
        Dim rows As DataRowCollection

        ' Clearing before Fill keeps rows from an earlier call from being kept or merged with the
        ' new ones.
        ArticulosdbDatatable.Clear()

        ArticulosdbAdapter.Fill(ArticulosdbDatatable)

        ' The array created here has two slots, and only the first is set, to the CodBarras
        ' column. The key is set so that Rows.Find can look up a row by the single bar code value.
        column = New DataColumn(1) {}
        column(0) = ArticulosdbDatatable.Columns("CodBarras")
        ArticulosdbDatatable.PrimaryKey = column

        rows = ArticulosdbDatatable.Rows
        ' Find returns Nothing when no row has this key, and that result picks the branch below.
        ArticulosdbDataRow = rows.Find(Buscar.Text)

        If IsNothing(ArticulosdbDataRow) = False Then

            ' Every field is blanked first because the loading block below skips any assignment
            ' that fails. Any column that cannot be shown, such as a null value, is left empty
            ' instead of keeping the previous article's data.
            CodigoBarras.Text = ""
            CodigoRubro.Text = ""
            CodigoMarca.Text = ""
            TextoDescripcion.Text = ""
            CodigoUnidad.Text = ""
            CodigoEnvase.Text = ""
            CantidadStock.Text = ""
            Costo.Text = ""
            CantidadPorUnidad.Text = ""


            PorcentajeUtilidad.Text = ""
            PrecioFactura.Text = ""
            PorcentajeUtilidad2.Text = ""
            PrecioFactura2.Text = ""
            PorcentajeUtilidad3.Text = ""
            PrecioFactura3.Text = ""

            CodigoProveedor.Text = ""
            ArticuloAGranel.Checked = False
            Observaciones.Text = ""
            StockMinimo.Text = ""
            StockPedido.Text = ""
            CodigoSeccion.Text = ""
            PorcentajeIVA.Text = ""
            FechaCaducidad.Text = ""
            FechaStock.Text = ""
            StockNuevo.Text = ""
            ' The lookup labels and Label5 are cleared only in this branch. The else branch leaves
            ' them as they are.
            Label10.Text = ""
            Label11.Text = ""
            Label12.Text = ""
            Label13.Text = ""
            Label14.Text = ""
            Label5.Text = ""
            ImagenPic.Image = Nothing
            ' The order-date box is reset to a fixed date literal assigned through its Text
            ' property.
            FechaPedidoMask.Text = #10/10/2014 12:01:00 PM#

            With ArticulosdbDataRow
                ' From here on, an error on any line moves on to the next line, so one bad column
                ' does not stop the rest of the article from loading.
                On Error Resume Next
                CodigoBarras.Text = .Item("CodBarras")
                CodigoRubro.Text = .Item("CodRubro")
                CodigoMarca.Text = .Item("CodMarca")
                TextoDescripcion.Text = .Item("Descripcion")
                CodigoUnidad.Text = .Item("CodUnidad")
                CodigoEnvase.Text = .Item("CodEnvase")
                CantidadStock.Text = .Item("Stock")
                StockMinimo.Text = .Item("StockMinimo")
                StockPedido.Text = .Item("StockPedido")
                CodigoSeccion.Text = .Item("CodSeccion")
                FechaPedidoMask.Text = .Item("FechaPedido").ToString
                ' Costo is assigned before the stored prices, so any prices Costo_TextChanged
                ' computes in edit mode are replaced a few lines later by the stored ones. The
                ' format string is "C" joined with InicioCarga.D.
                Costo.Text = Format(.Item("Costo"), "C" & InicioCarga.D)
                CantidadPorUnidad.Text = .Item("CantidadXUnidad")
                PorcentajeIVA.Text = .Item("IVA")
                ' Margins are shown with three decimals. For example, a stored 25 appears as
                ' 25.000, using the current culture's decimal separator.
                PorcentajeUtilidad.Text = Format(.Item("Utilidades"), "0.000")
                PrecioFactura.Text = Format(CDec(.Item("PrecioFactura")), "C" & InicioCarga.D)
                PorcentajeUtilidad2.Text = Format(.Item("Utilidades2"), "0.000")
                PrecioFactura2.Text = Format(CDec(.Item("PrecioFactura2")), "C" & InicioCarga.D)
                PorcentajeUtilidad3.Text = Format(.Item("Utilidades3"), "0.000")
                PrecioFactura3.Text = Format(CDec(.Item("PrecioFactura3")), "C" & InicioCarga.D)
                CodigoProveedor.Text = .Item("CodProveedor")
                ' The check box takes its state from the ArticuloActivo column.
                ArticuloAGranel.Checked = (.Item("ArticuloActivo"))
                ' The stored image column goes through InicioCarga.BytesAImagen. When that call
                ' fails, the picture stays empty because of the earlier reset.
                ImagenPic.Image = InicioCarga.BytesAImagen(.Item("Imagen"))
                Observaciones.Text = .Item("Observaciones")
                StockNuevo.Text = .Item("Stock Nuevo")
                FechaStock.Text = .Item("Fecha Stock Nuevo").ToString
                FechaCaducidad.Text = .Item("Fecha Caducidad").ToString
            End With
        Else
            ' No article matched, so the form is emptied for a new entry or another search.
            CodigoBarras.Text = ""
            CodigoRubro.Text = ""
            CodigoMarca.Text = ""
            TextoDescripcion.Text = ""
            CodigoUnidad.Text = ""
            CodigoEnvase.Text = ""
            CantidadStock.Text = ""
            Costo.Text = ""
            CantidadPorUnidad.Text = ""

            PorcentajeUtilidad.Text = ""
            PrecioFactura.Text = ""
            PorcentajeUtilidad2.Text = ""
            PrecioFactura2.Text = ""
            PorcentajeUtilidad3.Text = ""
            PrecioFactura3.Text = ""

            CodigoProveedor.Text = ""
            ArticuloAGranel.Checked = False
            Observaciones.Text = ""
            StockMinimo.Text = ""
            StockPedido.Text = ""
            CodigoSeccion.Text = ""
            PorcentajeIVA.Text = ""
            FechaCaducidad.Text = ""
            FechaStock.Text = ""
            StockNuevo.Text = ""
            ImagenPic.Image = Nothing
            FechaPedidoMask.Text = #10/10/2014 12:01:00 PM#
        End If
        ' Selecting and focusing the search box lets the next bar code be typed straight over the
        ' previous one.
        Buscar.SelectAll()
        Buscar.Focus()

    End Sub

    ''' <summary>
    ''' Shows the name of the category whose Codigo matches CodigoRubro.Text in Label10. When
    ''' nothing matches, Label10 keeps whatever text it had. The four methods that follow use the
    ''' same pattern for other lookup tables and labels.
    ''' </summary>
    Public Sub CargaRubros()
        Dim column As DataColumn()
        Dim rows As DataRowCollection

        RubrosdbDatatable.Clear()

        RubrosdbAdapter.Fill(RubrosdbDatatable)

        column = New DataColumn(1) {}
        column(0) = RubrosdbDatatable.Columns("Codigo")
        RubrosdbDatatable.PrimaryKey = column

        rows = RubrosdbDatatable.Rows
        RubrosdbDataRow = rows.Find(CodigoRubro.Text)

        If IsNothing(RubrosdbDataRow) = False Then
            With RubrosdbDataRow
                ' Item(1) is the table's second column. ToString turns a null value into an empty
                ' label instead of raising an error.
                Label10.Text = .Item(1).ToString
            End With
        End If
    End Sub
    ''' <summary>
    ''' Looks up CodigoMarca.Text in the refreshed brands table and puts the row's second column in
    ''' Label11.
    ''' </summary>
    Public Sub CargaMarcas()
        Dim column As DataColumn()
        Dim rows As DataRowCollection

        MarcasdbDatatable.Clear()

        MarcasdbAdapter.Fill(MarcasdbDatatable)

        column = New DataColumn(1) {}
        column(0) = MarcasdbDatatable.Columns("Codigo")
        MarcasdbDatatable.PrimaryKey = column

        rows = MarcasdbDatatable.Rows
        MarcasdbDataRow = rows.Find(CodigoMarca.Text)

        If IsNothing(MarcasdbDataRow) = False Then
            With MarcasdbDataRow
                Label11.Text = .Item(1).ToString
            End With
        End If
    End Sub
    ''' <summary>
    ''' Looks up CodigoUnidad.Text in the refreshed units table and puts the row's second column in
    ''' Label12.
    ''' </summary>
    Public Sub CargaUnidades()
        Dim column As DataColumn()
        Dim rows As DataRowCollection

        UnidadesdbDatatable.Clear()

        UnidadesdbAdapter.Fill(UnidadesdbDatatable)

        column = New DataColumn(1) {}
        column(0) = UnidadesdbDatatable.Columns("Codigo")
        UnidadesdbDatatable.PrimaryKey = column

        rows = UnidadesdbDatatable.Rows
        UnidadesdbDataRow = rows.Find(CodigoUnidad.Text)

        If IsNothing(UnidadesdbDataRow) = False Then
            With UnidadesdbDataRow
                Label12.Text = .Item(1).ToString
            End With
        End If
    End Sub
    ''' <summary>
    ''' Looks up CodigoEnvase.Text in the refreshed containers table and puts the row's second
    ''' column in Label13.
    ''' </summary>
    Public Sub CargaEnvases()
        Dim column As DataColumn()
        Dim rows As DataRowCollection

        EnvasesdbDatatable.Clear()

        EnvasesdbAdapter.Fill(EnvasesdbDatatable)

        column = New DataColumn(1) {}
        column(0) = EnvasesdbDatatable.Columns("Codigo")
        EnvasesdbDatatable.PrimaryKey = column

        rows = EnvasesdbDatatable.Rows
        EnvasesdbDataRow = rows.Find(CodigoEnvase.Text)

        If IsNothing(EnvasesdbDataRow) = False Then
            With EnvasesdbDataRow
                Label13.Text = .Item(1).ToString
            End With
        End If
    End Sub
    ''' <summary>
    ''' Looks up CodigoProveedor.Text in the refreshed suppliers table and puts the row's second
    ''' column in Label14.
    ''' </summary>
    Public Sub CargaProveedores()
        Dim column As DataColumn()
        Dim rows As DataRowCollection

        ProveedoresdbDatatable.Clear()

        ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)

        column = New DataColumn(1) {}
        column(0) = ProveedoresdbDatatable.Columns("Codigo")
        ProveedoresdbDatatable.PrimaryKey = column

        rows = ProveedoresdbDatatable.Rows
        ProveedoresdbDataRow = rows.Find(CodigoProveedor.Text)

        If IsNothing(ProveedoresdbDataRow) = False Then
            With ProveedoresdbDataRow
                Label14.Text = .Item(1).ToString
            End With
        End If
    End Sub

    Private Sub CodigoBarras_KeyDown(ByVal sender As System.Object, ByVal e As _
       System.Windows.Forms.KeyEventArgs) Handles CodigoBarras.KeyDown
        ' Passes this field's number, 1, and the pressed key to Teclas. Each KeyDown handler uses
        ' its own number.
        Teclas(1, e.KeyCode)
    End Sub

    ''' <summary>
    ''' The handler has no body, so changes to the bar code text start nothing.
    ''' </summary>
    Private Sub CodigoBarras_TextChanged(ByVal sender As System.Object, ByVal e As _
       System.EventArgs) Handles CodigoBarras.TextChanged
    End Sub

    Private Sub TextoDescripcion_KeyDown(ByVal sender As System.Object, ByVal e As _
       System.Windows.Forms.KeyEventArgs) Handles TextoDescripcion.KeyDown
        Teclas(4, e.KeyCode)
    End Sub

    Private Sub TextoDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As _
       System.EventArgs) Handles TextoDescripcion.TextChanged
    End Sub

    Private Sub CantidadStock_KeyDown(ByVal sender As System.Object, ByVal e As _
       System.Windows.Forms.KeyEventArgs) Handles CantidadStock.KeyDown
        Teclas(7, e.KeyCode)
    End Sub

    Private Sub CantidadStock_TextChanged(ByVal sender As System.Object, ByVal e As _
       System.EventArgs) Handles CantidadStock.TextChanged
        ' The stock text is validated on every change. The result goes to Res, which this handler
        ' does not read.
        Res = vali.ValidaDb(CantidadStock)
    End Sub

    Private Sub Costo_KeyDown(ByVal sender As System.Object, ByVal e As _
       System.Windows.Forms.KeyEventArgs) Handles Costo.KeyDown

        ' Teclas runs on every key, before the Enter check below.
        Teclas(8, e.KeyCode)

        ' Enter repeats the price calculation that Costo_TextChanged performs, so prices can be
        ' refreshed after a margin or IVA has changed while the cost stays the same.
        If e.KeyCode = Keys.Enter Then
            Res = vali.ValidaDbPesos(Costo)
            If (ModoEdicion) Then
                If Not (Costo.Text = "") Then
                    If (PorcentajeIVA.Text = "") Then
                        ' Blank percentages become "0" so that CDec below has a number to convert.
                        ' These zeros are written into the form's boxes.
                        PorcentajeIVA.Text = 0
                    End If
                    If (PorcentajeUtilidad.Text = "") Then
                        PorcentajeUtilidad.Text = 0
                    End If
                    If (PorcentajeUtilidad2.Text = "") Then
                        PorcentajeUtilidad2.Text = 0
                    End If
                    If (PorcentajeUtilidad3.Text = "") Then
                        PorcentajeUtilidad3.Text = 0
                    End If

                    ' With cost 100, margin 30 and IVA 21, the no-IVA option gives 1.30 × 100 =
                    ' 130.
                    If SinIVA.Checked = True Then
                        PrecioFactura.Text = Format(((CDec(PorcentajeUtilidad.Text) / 100) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                        PrecioFactura2.Text = Format(((CDec(PorcentajeUtilidad2.Text) / 100) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                        PrecioFactura3.Text = Format(((CDec(PorcentajeUtilidad3.Text) / 100) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                    Else
                        If IVASimple.Checked = True Then
                            ' The simple option adds the two rates before scaling. With cost 100,
                            ' margin 30 and IVA 21, this gives (0.30 + 0.21 + 1) × 100 = 151.
                            PrecioFactura.Text = Format(((((CDec(PorcentajeUtilidad.Text) / 100) + (CDec(PorcentajeIVA.Text) / 100))) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                            PrecioFactura2.Text = Format(((((CDec(PorcentajeUtilidad2.Text) / 100) + (CDec(PorcentajeIVA.Text) / 100))) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                            PrecioFactura3.Text = Format(((((CDec(PorcentajeUtilidad3.Text) / 100) + (CDec(PorcentajeIVA.Text) / 100))) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                        ElseIf IVACompuesto.Checked = True Then
                            ' The compound option applies IVA on top of the marked-up cost. With
                            ' cost 100, margin 30 and IVA 21, this gives 1.30 × 1.21 × 100 =
                            ' 157.30. If none of the three options is checked, the prices are left
                            ' unchanged.
                            PrecioFactura.Text = Format(((CDec(PorcentajeUtilidad.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), "C" & InicioCarga.D)
                            PrecioFactura2.Text = Format(((CDec(PorcentajeUtilidad2.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), "C" & InicioCarga.D)
                            PrecioFactura3.Text = Format(((CDec(PorcentajeUtilidad3.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), "C" & InicioCarga.D)
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs on every cost change, including the assignments made by CargaArticulos. Outside edit
    ''' mode, or when the cost is blank, it only validates the cost.
    ''' </summary>
    Private Sub Costo_TextChanged(ByVal sender As System.Object, ByVal e As _
       System.EventArgs) Handles Costo.TextChanged
        Res = vali.ValidaDbPesos(Costo)
        If (ModoEdicion) Then
            If Not (Costo.Text = "") Then
                If (PorcentajeIVA.Text = "") Then
                    PorcentajeIVA.Text = 0
                End If
                If (PorcentajeUtilidad.Text = "") Then
                    PorcentajeUtilidad.Text = 0
                End If
                If (PorcentajeUtilidad2.Text = "") Then
                    PorcentajeUtilidad2.Text = 0
                End If
                If (PorcentajeUtilidad3.Text = "") Then
                    PorcentajeUtilidad3.Text = 0
                End If

                ' All three price tiers share one cost and one IVA rate and differ only in their
                ' margin. The option boxes choose between the same three formulas used on Enter.
                If SinIVA.Checked = True Then
                    PrecioFactura.Text = Format(((CDec(PorcentajeUtilidad.Text) / 100) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                    PrecioFactura2.Text = Format(((CDec(PorcentajeUtilidad2.Text) / 100) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                    PrecioFactura3.Text = Format(((CDec(PorcentajeUtilidad3.Text) / 100) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                Else
                    If IVASimple.Checked = True Then
                        PrecioFactura.Text = Format(((((CDec(PorcentajeUtilidad.Text) / 100) + (CDec(PorcentajeIVA.Text) / 100))) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                        PrecioFactura2.Text = Format(((((CDec(PorcentajeUtilidad2.Text) / 100) + (CDec(PorcentajeIVA.Text) / 100))) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                        PrecioFactura3.Text = Format(((((CDec(PorcentajeUtilidad3.Text) / 100) + (CDec(PorcentajeIVA.Text) / 100))) + 1) * CDec(Costo.Text), "C" & InicioCarga.D)
                    ElseIf IVACompuesto.Checked = True Then
                        PrecioFactura.Text = Format(((CDec(PorcentajeUtilidad.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), "C" & InicioCarga.D)
                        PrecioFactura2.Text = Format(((CDec(PorcentajeUtilidad2.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), "C" & InicioCarga.D)
                        PrecioFactura3.Text = Format(((CDec(PorcentajeUtilidad3.Text) / 100 + 1) * (CDec(PorcentajeIVA.Text) / 100 + 1) * CDec(Costo.Text)), "C" & InicioCarga.D)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub CantidadPorUnidad_KeyDown(ByVal sender As System.Object, ByVal e As _
       System.Windows.Forms.KeyEventArgs) Handles CantidadPorUnidad.KeyDown
        ' Passes this field's number, 9, to Teclas.
        Teclas(9, e.KeyCode)
    End Sub

    ''' <summary>
    ''' The handler has no body, so editing the quantity per unit triggers nothing here.
    ''' </summary>
    Private Sub CantidadPorUnidad_TextChanged(ByVal sender As System.Object, ByVal e As _
       System.EventArgs) Handles CantidadPorUnidad.TextChanged
    End Sub

End Class
