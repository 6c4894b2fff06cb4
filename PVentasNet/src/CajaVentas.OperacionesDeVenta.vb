Imports System.Data.OleDb

Partial Class CajaVentas

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks stock if enabled, then appends the buffered article as a new line in Caja for this
    ''' register. It then updates the running totals, reloads the grid and resets the buffer.
    ''' BuffPrecio's Enter key calls it. The Do loop repeats the whole attempt when an exception is
    ''' caught and the cashier answers Yes to the retry prompt.
    ''' </summary>
    Private Sub CargarVenta()

        ' The cursor is changed before any database work, and MOk is called after both success and
        ' failure further down.
        InicioCarga.CambiarCursor()

        '---------Subrutina de Control de Stock de Existencia-----------

        If ActualizaStock = True Then

            ' Reset before the query, so if the SUM query or the conversion of its result throws,
            ' the exception is ignored and the check counts only the quantity now being added.
            RegStockAux = 0

            Try

                ' Adds up the quantities already loaded on this register for the same barcode. The
                ' two OLE DB parameters are positional, so CodBarras must be added before NroCaja.
                Dim dbAdapter As New OleDbDataAdapter("select sum(Cantidad) as Cantidad from Caja where CodBarras=? and NroCaja=?", dbConnection)
                Dim dtTable As New DataTable


                dbAdapter.SelectCommand.Parameters.Clear()
                dbAdapter.SelectCommand.Parameters.Add("@CodBarras", OleDb.OleDbType.WChar, 13).Value = BuffCodigo.Text
                dbAdapter.SelectCommand.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                dbAdapter.Fill(dtTable)

                RegStockAux = dtTable.Rows(0)(0)

            Catch ex As Exception

            End Try

            ' Puts the pending quantity on top. For example, 3 units already in Caja plus 2 in
            ' BuffCantidad gives 5, which is compared with BuffStock.
            RegStockAux += CSng(BuffCantidad.Text)

            Try

                ' The limit does not apply when LocalBalanza is True. With 5 against a stock of 4,
                ' the message is shown, four beeps sound and the method returns without inserting.
                ' If BuffStock or BuffCantidad cannot be converted, the Catch lets the sale go on.
                If LocalBalanza = False And RegStockAux > CSng(BuffStock.Text) Then
                    JrBtnNet16.Texto = "¡Stock agotado! las ventas de este producto no pueden ser mayor de: " & BuffStock.Text
                    For i As Integer = 1 To 4
                        Console.Beep(3300, 100)
                    Next
                    CodigoBarras.Focus()
                    Return
                End If

            Catch ex As Exception

            End Try
        End If


        '--------------------------------------------------------


        Dim Exito As Boolean
        Dim N As MsgBoxResult
        ' Snapshots of the three running values are taken at the start of each attempt, so a
        ' failed attempt can put them back before a retry adds the line again.
        Dim PrecioAnt, CantidadAnt, OrdenAnt As Object
        Dim Insertado As Boolean
        Do
            Try
                ' Cleared on every attempt, so the Catch knows whether this attempt's INSERT
                ' already reached the database.
                Insertado = False
                PrecioAnt = RegPrecioTotalVentas
                CantidadAnt = RegCantidadTotalVentas
                OrdenAnt = RegNroOrden
                ' An empty article shows a message and inserts nothing. Execution still reaches
                ' Exito = True, so the loop ends.
                If BuffArticulo.Text = "" Then
                    MsgBox("¡Debe Cargar un Artículo!", MsgBoxStyle.Information)
                    CodigoBarras.Focus()
                Else

                    ' The money total follows the first character of the operation. "+" and "C"
                    ' add the line price, and "-" and "B" subtract it. For example, a total of 100
                    ' with a 15 line under "-" gives 85. Any other code leaves the total as it
                    ' was.
                    Select Case RegCodOperacion.ToString
                        Case "+", "C"
                            RegPrecioTotalVentas = RegPrecioTotalVentas + RegPrecioVenta
                        Case "-", "B"
                            RegPrecioTotalVentas = RegPrecioTotalVentas - RegPrecioVenta
                    End Select

                    ' Only "+" and "-" change the article count. "B" and "C" lines move money but
                    ' not quantity.
                    Select Case RegCodOperacion.ToString
                        Case "+"
                            RegCantidadTotalVentas = RegCantidadTotalVentas + RegCantidad
                        Case "-"
                            RegCantidadTotalVentas = RegCantidadTotalVentas - RegCantidad
                    End Select

                    ' The incremented number becomes this row's NroOrden. EliminarVentas and
                    ' ModificarVenta read it back from the first grid cell to address the row.
                    RegNroOrden = RegNroOrden + 1

                    CajadbDataTable.Clear()
                    cmd.CommandType = CommandType.Text
                    ' 23 columns and 23 question marks. The parameters below are added in exactly
                    ' this order, because OLE DB matches them by position, not by name. SubTotal
                    ' stores the running total after this line.
                    cmd.CommandText = "INSERT INTO Caja (Fecha, CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, Producto, Porcentaje, CodUnidad, Contenido, Costo, PrecioUnitario, Stock, Cantidad, PrecioVenta, SubTotal, IVA, TipoFactura, CodOperacion, NroOrden, NroVenta, NroCaja, Unidad) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

                    cmd.Parameters.Clear()
                    ' The timestamp is taken at insert time, not when the article was scanned.
                    cmd.Parameters.Add("@Fecha", OleDb.OleDbType.Date).Value = Now
                    cmd.Parameters.Add("@CodBarras", OleDb.OleDbType.WChar, 13).Value = RegCodBarras
                    cmd.Parameters.Add("@CodSeccion", OleDb.OleDbType.Integer).Value = RegSeccion
                    cmd.Parameters.Add("@CodRubro", OleDb.OleDbType.Integer).Value = RegRubro
                    cmd.Parameters.Add("@CodMarca", OleDb.OleDbType.Integer).Value = RegCodMarca
                    cmd.Parameters.Add("@Descripcion", OleDb.OleDbType.WChar, 255).Value = RegDescripcion
                    cmd.Parameters.Add("@Producto", OleDb.OleDbType.WChar, 50).Value = RegProducto
                    cmd.Parameters.Add("@Porcentaje", OleDb.OleDbType.Single).Value = RegPorcentaje
                    cmd.Parameters.Add("@CodUnidad", OleDb.OleDbType.Integer).Value = RegCodUnidad
                    cmd.Parameters.Add("@Contenido", OleDb.OleDbType.WChar, 60).Value = RegContenido
                    cmd.Parameters.Add("@Costo", OleDb.OleDbType.Currency).Value = RegCosto
                    cmd.Parameters.Add("@PrecioUnitario", OleDb.OleDbType.Currency).Value = RegPrecioUnitario
                    cmd.Parameters.Add("@Stock", OleDb.OleDbType.Single).Value = RegStock
                    cmd.Parameters.Add("@Cantidad", OleDb.OleDbType.Single).Value = RegCantidad
                    cmd.Parameters.Add("@PrecioVenta", OleDb.OleDbType.Currency).Value = RegPrecioVenta
                    cmd.Parameters.Add("@SubTotal", OleDb.OleDbType.Currency).Value = RegPrecioTotalVentas
                    cmd.Parameters.Add("@IVA", OleDb.OleDbType.Single).Value = RegIVA
                    cmd.Parameters.Add("@TipoFactura", OleDb.OleDbType.WChar, 20).Value = RegTipoFactura
                    cmd.Parameters.Add("@CodOperacion", OleDb.OleDbType.WChar, 1).Value = RegCodOperacion
                    cmd.Parameters.Add("@NroOrden", OleDb.OleDbType.Integer).Value = RegNroOrden
                    cmd.Parameters.Add("@NroVenta", OleDb.OleDbType.Integer).Value = NroVenta
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    cmd.Parameters.Add("@Unidad", OleDb.OleDbType.WChar, 10).Value = RegUnidad

                    cmd.Connection = dbConnection
                    ' The shared connection is opened only for this command. Insertado is set
                    ' before Close, so a failure while closing still counts as inserted.
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    Insertado = True
                    dbConnection.Close()

                    ' Refills from the database so the grid shows the new row with the values as
                    ' stored.
                    CajadbAdapter.Fill(CajadbDataTable)

                    ' Selects a cell in the last grid row, so F5 and F7 act on the newest line by
                    ' default.
                    DataGrid1.Rows(DataGrid1.RowCount - 1).Cells(1).Selected = True
                    ' "C" & D is a currency format with D decimals. With D = 2, a total of 85 is
                    ' shown with two decimals in the current culture's currency format.
                    Totalizador.Texto = "Total: " & Format(RegPrecioTotalVentas, "C" & D)

                    ' The customer's debt is shown only when a name or document is present. It is
                    ' the account balance plus this sale's running total.
                    If Cliente.Text <> "" Or DocumCliente.Text <> "" Then
                        DeudaTotal.Text = Format(SaldoCuenta + RegPrecioTotalVentas, "C" & D)
                    End If

                    ContadorItems.Texto = "Items: " & Format(RegNroOrden, "0")
                    ContadorArticulos.Texto = "Artículos: " & Format(RegCantidadTotalVentas, "0.#")
                    CodigoBarras.Text = ""

                    ' Resetting the percentage to 100 raises Porcentaje's TextChanged handler. The
                    ' quantity returns to 1 and the operation returns to "+", so the next scan
                    ' starts from defaults.
                    Porcentaje.Text = 100
                    RegCantidad = 1
                    BuffCantidad.Text = RegCantidad

                    CodigoOperacion.Text = "+ SUMA ÍTEM"
                    CodigoBarras.Focus()
                    Console.Beep(880, 100)
                End If

                ' Reached after an insert and also after the empty-article message. Both end the
                ' loop.
                Exito = True

                MOk()

            Catch ex As Exception
                Exito = False
                MOk()

                ' The totals are rolled back only if the row was not written. Once INSERT
                ' succeeded, the database already holds the line, so the new totals and order
                ' number are kept, even if the refill or display failed.
                If Not Insertado Then
                    RegPrecioTotalVentas = PrecioAnt
                    RegCantidadTotalVentas = CantidadAnt
                    RegNroOrden = OrdenAnt
                End If

                ' Closing lets a retry open the connection again without an already-open error.
                dbConnection.Close()
                MsgBox(ex.Message)
                ' Yes repeats the attempt from the snapshot step, and No leaves the loop with the
                ' state as restored above.
                N = MsgBox("Error al Cargar Venta, ¿Reintentar?", MsgBoxStyle.YesNo)
                If N = vbNo Then Exit Do
            End Try

        Loop Until Exito = True
    End Sub

    ''' <summary>
    ''' Picks a seller, asks for the password through LoginForm and, on a match, stores the seller
    ''' for this register in ConfiguracionCaja. A wrong password leaves the loop at once without
    ''' changing the current seller.
    ''' </summary>
    Public Sub Vendedor()
        Dim Exito As Boolean
        Dim N As MsgBoxResult

        Do
            Try

                ' The picker is opened with Sel = 2. Its outputs, NroItem and DescripcionItem, are
                ' cleared first so values from an earlier pick cannot be used.
                Sel = 2
                NroItem = 0
                DescripcionItem = ""

                Call ItemSel.ShowDialog()
                Call ItemSel.Dispose()

                ' Closing the picker without a choice sets Fin and leaves without touching the
                ' seller.
                If Salida = False Then
                    Fin = True
                    Exit Do
                End If

                If Salida = True Then


                    VendedoresdbDatatable.Clear()
                    VendedoresdbAdapter.SelectCommand.CommandText = "Select * from Vendedores Where Codigo=" & NroItem
                    VendedoresdbAdapter.Fill(VendedoresdbDatatable)


                    ' Rows(0) throws when no seller has that code, and this path is reported as
                    ' having no seller. The second column fills the login name.
                    Try
                        LoginForm.UsernameTextBox.Text = VendedoresdbDatatable.Rows(0).Item(1).ToString
                    Catch ex As Exception
                        MsgBox("¡Agregue un Vendedor!")
                        Fin = True
                        Exit Do
                    End Try

                    Call LoginForm.ShowDialog()

                    ' The typed password is compared as text with the ninth column of the same
                    ' row.
                    If LoginForm.PasswordTextBox.Text <> VendedoresdbDatatable.Rows(0).Item(8).ToString Then
                        MsgBox("¡Contraseña Erronea intente de nuevo!")
                        Exit Do
                    Else
                        ' Both seller variables and the caption take the picked code, and
                        ' LoginForm is disposed on this path.
                        RegCodVendedor = NroItem
                        NroCodVendedor = NroItem
                        Vendedores.Texto = "(F4) Vendedor N°: " & NroItem & " " & DescripcionItem
                        Call LoginForm.Dispose()

                        '---------Implementación de Ubicar Registros Rápido-------

                        Dim keytable(1) As DataColumn
                        ' Rows.Find requires a primary key, so NroCaja is set as the key before
                        ' looking up this register's row.
                        keytable(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                        ConfiguracionCajadbDataTable.PrimaryKey = keytable

                        ' Find returns Nothing when this register has no configuration row yet,
                        ' and the code then inserts. Otherwise it updates.
                        ConfiguracionCajadbDataRow = ConfiguracionCajadbDataTable.Rows.Find(NroCaja)

                        '----------------------------------------------------------------------


                        If IsNothing(ConfiguracionCajadbDataRow) Then
                            ConfiguracionCajadbDataset.Clear()
                            cmd.CommandType = CommandType.Text
                            ' Only the register and seller columns are written here. Other
                            ' configuration columns are not given.
                            cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, NroVendedor, NomVendedor) VALUES (?,?,?)"
                            cmd.Parameters.Clear()
                            cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                            cmd.Parameters.Add("@NroVendedor", OleDb.OleDbType.SmallInt).Value = NroItem
                            cmd.Parameters.Add("@NomVendedor", OleDb.OleDbType.WChar, 50).Value = DescripcionItem
                            cmd.Connection = dbConnection
                            dbConnection.Open()
                            cmd.ExecuteNonQuery()
                            dbConnection.Close()
                            ConfiguracionCajadbDataTable.Clear()
                            ' Refilling keeps the in-memory configuration table matching the
                            ' database for the next Find.
                            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                        Else

                            ConfiguracionCajadbDataset.Clear()

                            cmd.CommandType = CommandType.Text
                            ' Parameters follow the question marks: seller code, seller name, then
                            ' NroCaja in the WHERE.
                            cmd.CommandText = "UPDATE ConfiguracionCaja SET NroVendedor= ? , NomVendedor=? where NroCaja=?"

                            cmd.Parameters.Clear()

                            cmd.Parameters.Add("@NroVendedor", OleDb.OleDbType.SmallInt).Value = NroItem
                            cmd.Parameters.Add("@NomVendedor", OleDb.OleDbType.WChar, 50).Value = DescripcionItem
                            cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                            cmd.Connection = dbConnection
                            dbConnection.Open()
                            cmd.ExecuteNonQuery()
                            dbConnection.Close()
                            ConfiguracionCajadbDataTable.Clear()
                            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                        End If

                        CodigoBarras.Focus()
                    End If


                End If

                Exito = True
            Catch ex As Exception
                Exito = False
                ' Closing before the prompt lets a retry reopen the connection.
                dbConnection.Close()
                MsgBox(ex.Message)
                N = MsgBox("Error al Cargar Vendedor, ¿Reintentar?", MsgBoxStyle.YesNo)
                If N = vbNo Then Exit Do
            End Try
        Loop Until Exito = True
    End Sub


    ''' <summary>
    ''' Deletes the grid's current line from Caja, matched by register and order number, after
    ''' confirmation. It then reloads and calls Sumar on the remaining lines.
    ''' </summary>
    Public Sub EliminarVentas()
        Dim Exito As Boolean
        Dim N As MsgBoxResult
        Dim NroOrden As Integer
        Do
            Try

                ' With no lines, only a message is shown and the attempt counts as successful.
                If CajadbDataTable.Rows.Count = 0 Then
                    MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)

                Else
                    N = MsgBox("¿Está seguro de eliminar la Venta seleccionada?", MsgBoxStyle.YesNo)

                    If N = vbYes Then

                        ' The first cell of the current row holds that line's NroOrden.
                        NroOrden = DataGrid1.CurrentRow.Cells(0).Value

                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = "DELETE Caja.* from caja WHERE NroCaja=? and NroOrden =?"
                        cmd.Parameters.Clear()
                        ' Both values are sent as SmallInt, so they must lie between -32768 and
                        ' 32767.
                        cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.SmallInt).Value = NroCaja
                        cmd.Parameters.Add("@NroOrden", OleDb.OleDbType.SmallInt).Value = NroOrden

                        cmd.Connection = dbConnection
                        dbConnection.Open()
                        cmd.ExecuteNonQuery()
                        dbConnection.Close()

                        CajadbDataTable.Clear()
                        CajadbAdapter.Fill(CajadbDataTable)

                        Sumar()

                    End If

                End If
                CodigoBarras.Focus()
                Exito = True
            Catch ex As Exception
                Exito = False
                dbConnection.Close()
                MsgBox(ex.Message)
                N = MsgBox("Error al Eliminar Ventas, ¿Reintentar?", MsgBoxStyle.YesNo)
                If N = vbNo Then Exit Do
            End Try
        Loop Until Exito = True
    End Sub
    ''' <summary>
    ''' Asks for confirmation and clears every line of this register through BorrarVentas.
    ''' </summary>
    Public Sub CancelarVenta()
        Dim Exito As Boolean
        Dim N As MsgBoxResult
        Do
            Try
                If CajadbDataTable.Rows.Count = 0 Then
                    MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
                Else
                    N = MsgBox("¿Está seguro de eliminar Todas las Ventas?", MsgBoxStyle.YesNo)
                    If N = vbYes Then
                        Call BorrarVentas()
                    End If

                End If

                ' Numbering restarts only when no lines remain, so a declined cancel keeps the
                ' current order count.
                If CajadbDataTable.Rows.Count = 0 Then RegNroOrden = 0

                CodigoBarras.Focus()

                Exito = True

            Catch ex As Exception
                Exito = False
                MsgBox(ex.Message)
                N = MsgBox("Error al Cnancelar Venta, ¿Reintentar?", MsgBoxStyle.YesNo)
                If N = vbNo Then Exit Do
            End Try
        Loop Until Exito = True
    End Sub

    ''' <summary>
    ''' Deletes all Caja lines for InicioCarga.NroCaja and zeroes the money total, article count and
    ''' order number, updating their captions. GuardarVenta calls it after payment, and
    ''' CancelarVenta after confirmation.
    ''' </summary>
    Public Sub BorrarVentas()

        Dim Exito As Boolean
        Dim N As MsgBoxResult
        Dim Intentos As Integer
        Intentos = 0

        Do
            Try
                ' Counts attempts so that the first failure retries silently and the cashier is
                ' asked only from the second failure onward.
                Intentos = Intentos + 1

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "DELETE Caja.* from caja where NroCaja=?"
                cmd.Parameters.Clear()

                cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.SmallInt).Value = inicioCarga.NroCaja

                cmd.Connection = dbConnection
                dbConnection.Open()
                cmd.ExecuteNonQuery()
                dbConnection.Close()


                ' DoEvents lets pending window messages run between the delete and the reload.
                DoEvents()

                CajadbDataTable.Clear()
                CajadbAdapter.Fill(CajadbDataTable)
                DoEvents()

                ' The totals are zeroed only after the delete and the reload succeed, so a failed
                ' attempt leaves them as they were.
                RegPrecioTotalVentas = 0
                RegNroOrden = 0

                RegCantidadTotalVentas = 0

                Totalizador.Texto = "Total: " & Format(RegPrecioTotalVentas, "C" & D)

                ' Same rule as in CargarVenta: the debt becomes the bare account balance once the
                ' total is 0.
                If Cliente.Text <> "" Or DocumCliente.Text <> "" Then
                    DeudaTotal.Text = Format(SaldoCuenta + RegPrecioTotalVentas, "C" & D)
                End If
                ContadorItems.Texto = "Items: " & Format(RegNroOrden, "0")
                ContadorArticulos.Texto = "Artículos: " & Format(RegCantidadTotalVentas, "0.#")


                Exito = True
            Catch ex As Exception
                Exito = False
                dbConnection.Close()
                If Intentos >= 2 Then
                    MsgBox(ex.Message)
                    N = MsgBox("Error al Borrar Ventas, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If N = vbNo Then Exit Do


                End If
            End Try
        Loop Until Exito = True
    End Sub

    ''' <summary>
    ''' Flips ModoImpresion and stores the new value in this register's configuration row, inserting
    ''' it if missing. There is no retry, and an error is only shown.
    ''' </summary>
    Public Sub Impresion()

        Try

            ' The flag is flipped in memory before the write, so it stays flipped even if the
            ' write below fails.
            If ModoImpresion = False Then
                ModoImpresion = True
            Else
                ModoImpresion = False
            End If


            '---------Implementación de Ubicar Registros Rápido-------

            Dim keytable(1) As DataColumn
            keytable(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
            ConfiguracionCajadbDataTable.PrimaryKey = keytable

            ConfiguracionCajadbDataRow = ConfiguracionCajadbDataTable.Rows.Find(NroCaja)

            '----------------------------------------------------------------------


            If IsNothing(ConfiguracionCajadbDataRow) Then
                ConfiguracionCajadbDataset.Clear()

                cmd.CommandType = CommandType.Text
                ' A new row gets only NroCaja and the print mode.
                cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ModoImpresion) VALUES (?,?)"
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                cmd.Parameters.Add("@ModoImpresion", OleDb.OleDbType.Boolean).Value = ModoImpresion
                cmd.Connection = dbConnection
                dbConnection.Open()
                cmd.ExecuteNonQuery()
                dbConnection.Close()
                ConfiguracionCajadbDataTable.Clear()
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            Else

                ConfiguracionCajadbDataset.Clear()

                cmd.CommandType = CommandType.Text
                cmd.CommandText = "UPDATE ConfiguracionCaja SET ModoImpresion= ?  where NroCaja=?"

                cmd.Parameters.Clear()

                cmd.Parameters.Add("@ModoImpresion", OleDb.OleDbType.Boolean).Value = ModoImpresion
                cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                cmd.Connection = dbConnection
                dbConnection.Open()
                cmd.ExecuteNonQuery()
                dbConnection.Close()

                ConfiguracionCajadbDataTable.Clear()
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

            End If

        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lets the cashier pick a document type with Sel = 3. On a pick, it copies the code, print
    ''' code and invoice type into the sale state and stores the type and name in ConfiguracionCaja.
    ''' </summary>
    Public Sub Documento()

        Try

            Sel = 3
            NroItem = 0
            ' All picker outputs are cleared first, so a cancelled or partial pick cannot leave
            ' values from a previous one.
            CodImpresionItem = ""
            TipoFacturaImpresionItem = ""
            DescripcionItem = ""

            Call ItemSel.ShowDialog()
            Call ItemSel.Dispose()

            If Salida = True Then


                RegCodDocumento = NroItem
                RegCodImpresionFactura = CodImpresionItem
                ' RegTipoFactura is what CargarVenta writes into each line's TipoFactura column,
                ' so later lines use the new type.
                RegTipoFactura = TipoFacturaImpresionItem

                '---------Implementación de Ubicar Registros Rápido-------


                Dim keytable(1) As DataColumn
                keytable(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = keytable

                ConfiguracionCajadbDataRow = ConfiguracionCajadbDataTable.Rows.Find(NroCaja)

                '----------------------------------------------------------------------


                If IsNothing(ConfiguracionCajadbDataRow) Then
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    ' Only the register, document code and name are written for a new row.
                    cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, TipoDocImpreso, NomDocImpreso) VALUES (?,?,?)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    cmd.Parameters.Add("@TipoDocImpreso", OleDb.OleDbType.SmallInt).Value = NroItem
                    cmd.Parameters.Add("@NomDocImpreso", OleDb.OleDbType.WChar, 50).Value = DescripcionItem
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Else

                    ConfiguracionCajadbDataset.Clear()

                    cmd.CommandType = CommandType.Text
                    ' Positional parameters: type, name, then NroCaja.
                    cmd.CommandText = "UPDATE ConfiguracionCaja SET TipoDocImpreso= ? , NomDocImpreso= ? where NroCaja=?"

                    cmd.Parameters.Clear()

                    cmd.Parameters.Add("@TipoDocImpreso", OleDb.OleDbType.SmallInt).Value = NroItem
                    cmd.Parameters.Add("@NomDocImpreso", OleDb.OleDbType.WChar, 50).Value = DescripcionItem
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                End If

                CodigoBarras.Focus()
            End If

        Catch ex As Exception
            ' The connection is closed so later commands can open it.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BuffCantidad_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles BuffCantidad.KeyUp


    End Sub

    ''' <summary>
    ''' Selecting all on click lets a typed quantity replace the old one.
    ''' </summary>
    Private Sub BuffCantidad_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles BuffCantidad.MouseClick
        BuffCantidad.SelectAll()

    End Sub




End Class
