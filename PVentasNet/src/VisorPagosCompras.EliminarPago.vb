' Deletes a supplier payment chosen in grdDataGrid and undoes its effects. Button8_Click copies
' the selected row into the form's filter controls and reloads the grid with CargarGrilla. It then
' lowers supplier balances through GuardaSaldoProveedores, which reads the current balance with
' SaldoProveedor. Next it subtracts each matching HistoricoCompras row's Unidades from article
' stock through GuardarStockDeArticulos, and finally deletes the HistoricoCompras and
' PagosProveedores rows that match cash box, purchase code and a one-second time window. The
' methods share dbConnection, which is opened and closed around each step, and CajadbDatatable,
' which Button8_Click fills before GuardarStockDeArticulos reads its rows by index.
Partial Public Class VisorPagosCompras
    Inherits System.Windows.Forms.Form

#Region "DatAdapt"


#End Region

#Region "Variables"


#End Region

    ''' <summary>
    ''' Deletes the selected supplier payment and reverses its effects in this order: supplier
    ''' balance, then stock, then the purchase history rows, then the payment rows. Any exception
    ''' reaches the outer Catch, and a retry runs every step again from the start, including the
    ''' confirmation prompt, except the supplier balance change once it has been applied.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' dato drives each retry loop: a pass without an exception sets it True and ends the loop,
        ' and a Catch sets it False so the loop repeats until the user declines.
        Dim dato As Boolean
        Dim Fech, Fech2 As DateTime
        Dim NCaja, codcompra, TipoDoc As Integer
        ' It starts False on each click and nothing in the Do resets it, so it only guards retries
        ' within the same click.
        Dim saldoAplicado As Boolean
        Do
            Try
                ' An empty grid only shows the message; dato then becomes True and the loop ends
                ' with nothing deleted.
                If grdDataGrid.Rows.Count = 0 Then
                    MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
                Else
                    If MsgBox("¿Está seguro de eliminar El pago a proveedores seleccionado? Tambien se eliminarán los registros asociados en el detalle Histórico de Compras  y las deudas asociadas de cuentas corrientes. Se recomienda hacer antes un back up.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The selected row's values are written to these controls before
                        ' CargarGrilla reloads grdDataGrid, and the loop below reads the reloaded
                        ' grid rather than the original selection.
                        Compra.Text = grdDataGrid.CurrentRow.Cells("CodCompra").Value
                        Hora1.Value = grdDataGrid.CurrentRow.Cells("Fecha").Value
                        ' Hora2 and Fecha2 are one second after Fecha. For example, 10:15:30 gives
                        ' the window 10:15:30 to 10:15:31, and 23:59:59 ends it at 00:00:00 of the
                        ' next day.
                        Hora2.Value = DateAdd(DateInterval.Second, 1, CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value))
                        Fecha1.Value = grdDataGrid.CurrentRow.Cells("Fecha").Value
                        Fecha2.Value = DateAdd(DateInterval.Second, 1, CDate(grdDataGrid.CurrentRow.Cells("Fecha").Value))
                        Proveedores.Text = grdDataGrid.CurrentRow.Cells("CodProveedor").Value
                        Cajas.Text = grdDataGrid.CurrentRow.Cells("NroCaja").Value
                        Vendedores.Text = grdDataGrid.CurrentRow.Cells("CodVendedor").Value

                        CargarGrilla()
                        ' The history and payment deletes further down use codcompra, Fech, Fech2,
                        ' NCaja and TipoDoc as left by the last row of this loop.
                        For i = 0 To grdDataGrid.Rows.Count - 1

                            codcompra = grdDataGrid.Rows(i).Cells("CodCompra").Value
                            Fech = grdDataGrid.Rows(i).Cells("Fecha").Value
                            Fech2 = DateAdd(DateInterval.Second, 1, CDate(grdDataGrid.Rows(i).Cells("Fecha").Value))

                            NCaja = grdDataGrid.Rows(i).Cells("NroCaja").Value ' Valor2
                            ' The document's own type: a quote (5) changed neither balance nor stock.
                            TipoDoc = grdDataGrid.Rows(i).Cells("CodTipoFactura").Value
                            Dim NumeroProv As Integer = grdDataGrid.Rows(i).Cells("CodProveedor").Value ' Valor1

                            Dim codtpago As Integer
                            Dim vpago As Decimal

                            codtpago = grdDataGrid.Rows(i).Cells("CodTipoPago").Value
                            ' The net amount paid is Pago minus Vuelto. For example, Pago 1000
                            ' with Vuelto 150 gives 850 to subtract from the balance, and a result
                            ' of zero or less leaves the balance untouched.
                            vpago = grdDataGrid.Rows(i).Cells("Pago").Value - grdDataGrid.Rows(i).Cells("Vuelto").Value

                            ' The balance changes only for rows with CodTipoPago 2, a non-negative
                            ' supplier code and a positive net amount, and only while
                            ' saldoAplicado is still False.
                            If codtpago = 2 And NumeroProv >= 0 And vpago > 0 And Not saldoAplicado Then
                                If TipoDoc <> 5 Then GuardaSaldoProveedores(NumeroProv, vpago)
                            End If

                        Next
                        saldoAplicado = True

                        ' Exit Do here leaves only this stock loop; the check after the loop then
                        ' skips the history and payment deletes when the user declines a retry.
                        Do
                            Try
                                If ActualizaStock Then
                                    ' "24" is the barcode prefix used when the configuration table
                                    ' has no row or an empty DigitosInicioCodLocal. CInt runs
                                    ' inside this Try, so a non-numeric configured value throws
                                    ' here and leads to the stock retry prompt.
                                    Dim StartingCode As String = "24"
                                    ConfigComerciodbDatatable.Clear()
                                    ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)

                                    If ConfigComerciodbDatatable.Rows.Count <> 0 Then
                                        StartingCode = ConfigComerciodbDatatable.Rows(0)("DigitosInicioCodLocal").ToString
                                        If StartingCode = "" Then StartingCode = "24"
                                    End If

                                    ' The connection must stay open through the loop because
                                    ' GuardarStockDeArticulos runs its reader and update on
                                    ' dbConnection without opening it.
                                    dbConnection.Open()
                                    ' OleDb parameters bind by position, so they must be added in
                                    ' the same order as the ? marks. The Fecha bounds are
                                    ' inclusive at both ends.
                                    Dim ComprasHistoricodbdataadapter As New OleDb.OleDbDataAdapter("Select HistoricoCompras.* from HistoricoCompras WHERE NroCaja=? and NroCompra = ? and Fecha >= ? and Fecha <= ? ", dbConnection)
                                    ComprasHistoricodbdataadapter.SelectCommand.Parameters.Clear()
                                    ComprasHistoricodbdataadapter.SelectCommand.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NCaja
                                    ComprasHistoricodbdataadapter.SelectCommand.Parameters.Add("@NroCompra", OleDb.OleDbType.Integer).Value = codcompra
                                    ComprasHistoricodbdataadapter.SelectCommand.Parameters.Add("@Fechainicio", OleDb.OleDbType.Date).Value = Fech
                                    ComprasHistoricodbdataadapter.SelectCommand.Parameters.Add("@FechaFin", OleDb.OleDbType.Date).Value = Fech2

                                    CajadbDatatable.Clear()
                                    ' GuardarStockDeArticulos reads CajadbDatatable.Rows(j), so
                                    ' this Fill has to come before the loop that passes j.
                                    ComprasHistoricodbdataadapter.Fill(CajadbDatatable)

                                    For j = 0 To CajadbDatatable.Rows.Count - 1
                                        If TipoDoc <> 5 Then GuardarStockDeArticulos(j, CInt(StartingCode))
                                    Next
                                    dbConnection.Close()
                                End If
                                dato = True
                            Catch ex As Exception
                                MsgBox(ex.Message)
                                dato = False
                                ' This closes the connection that an exception raised after Open
                                ' would otherwise leave open.
                                dbConnection.Close()
                                If MsgBox("Error al guardar Stock, ¿Reintentar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Do
                            End Try
                        Loop While dato = False
                        If Not dato Then Exit Do

                        ' The history rows are deleted only after the stock step has used them,
                        ' because the stock query above selects those same rows.
                        Dim Comando As New OleDb.OleDbCommand
                        With Comando
                            .CommandType = System.Data.CommandType.Text
                            .CommandText = "DELETE HistoricoCompras.* from HistoricoCompras WHERE NroCaja=? and NroCompra =? and Fecha >= ? and Fecha <= ?"
                            .Connection = dbConnection
                        End With
                        With Comando
                            .Parameters.Clear()
                            .Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NCaja
                            .Parameters.Add("@NroCompra", OleDb.OleDbType.Integer).Value = codcompra
                            .Parameters.Add("@Fechainicio", OleDb.OleDbType.Date).Value = Fech
                            .Parameters.Add("@FechaFin", OleDb.OleDbType.Date).Value = Fech2
                        End With
                        dbConnection.Open()
                        Comando.ExecuteNonQuery()
                        dbConnection.Close()

                        'BORRAR DE CUENTAS CORRIENTES
                        Dim Comando3 As New OleDb.OleDbCommand
                        With Comando3
                            .CommandType = CommandType.Text
                            ' The payments table names the purchase column CodCompra, while
                            ' HistoricoCompras calls it NroCompra; both receive the same codcompra
                            ' value.
                            .CommandText = "DELETE PagosProveedores.* from PagosProveedores WHERE NroCaja= ? and CodCompra = ? and Fecha >= ? and Fecha <= ?"
                        End With
                        With Comando3
                            .Parameters.Clear()
                            .Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NCaja
                            .Parameters.Add("@CodCompra", OleDb.OleDbType.Integer).Value = codcompra
                            .Parameters.Add("@Fechainicio", OleDb.OleDbType.Date).Value = Fech
                            .Parameters.Add("@FechaFin", OleDb.OleDbType.Date).Value = Fech2
                        End With
                        Comando3.Connection = dbConnection
                        dbConnection.Open()
                        Comando3.ExecuteNonQuery()
                        dbConnection.Close()

                        ' The form is cleared and the grid reloaded only after both deletes have
                        ' run without an exception.
                        Limpiar2()
                        CargarGrilla()
                    End If
                End If
                dato = True
            Catch ex As Exception
                dato = False
                dbConnection.Close()
                MsgBox(ex.Message)
                If MsgBox("Error al Eliminar Pagos y Compras, ¿Reintentar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Do
            End Try
        Loop While dato = False
    End Sub

    ''' <summary>
    ''' Stores the supplier's current Saldo minus Pago. For example, a balance of 5000 and a Pago of
    ''' 850 stores 4150.
    ''' </summary>
    Public Sub GuardaSaldoProveedores(ByVal Proveedor As Integer, ByVal Pago As Decimal)
        Dim dato As Boolean
        Do
            Try
                Dim Comando2 As New OleDb.OleDbCommand
                Application.DoEvents()
                With Comando2
                    .CommandType = CommandType.Text
                    .CommandText = "UPDATE Proveedores SET Saldo= ? WHERE Codigo = ?"
                End With
                With Comando2
                    .Parameters.Clear()
                    ' SaldoProveedor is read before Open on the next lines, while the connection
                    ' is still closed; a failed read throws into the Catch, which offers a retry.
                    .Parameters.Add("@Saldo", OleDb.OleDbType.Currency).Value = (SaldoProveedor(Proveedor, True) - (Pago))
                    .Parameters.Add("@Codigo", OleDb.OleDbType.Integer).Value = Proveedor
                End With
                Comando2.Connection = dbConnection
                Application.DoEvents()
                dbConnection.Open()
                Comando2.ExecuteNonQuery()
                dbConnection.Close()
                ' Declining a retry below exits without throwing, so Button8_Click goes on to the
                ' stock and delete steps with the balance unchanged.
                Comando2.Dispose()
                dato = True
            Catch ex As Exception
                dato = False
                dbConnection.Close()
                MsgBox(ex.Message)
                If MsgBox("Error al guardar Saldo Proveedor, ¿Reintentar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Do
            End Try
        Loop While dato = False
    End Sub

    ''' <summary>
    ''' Returns 0 when Saldo is null. When the supplier is not found or an exception is caught, the
    ''' function ends without a Return, so Visual Basic returns the Decimal default, 0; with
    ''' Relanzar the exception is thrown again, so a caller that stores a balance does not take it for 0.
    ''' </summary>
    Public Function SaldoProveedor(ByVal CodProveedor As Integer, Optional ByVal Relanzar As Boolean = False) As Decimal
        Try
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            ProveedoresdbDatatable.Clear()
            ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)
            ' Making Codigo the primary key is what allows Rows.Find to look up the supplier by
            ' code.
            Dim PK(1) As DataColumn
            PK(0) = ProveedoresdbDatatable.Columns("Codigo")
            ProveedoresdbDatatable.PrimaryKey = PK
            With ProveedoresdbDatatable.Rows
                ' The found row is kept in the form-level ProveedoresdbDataRow, which still holds
                ' it after the function returns.
                ProveedoresdbDataRow = .Find(CodProveedor)
            End With
            If Not IsNothing(ProveedoresdbDataRow) Then
                With ProveedoresdbDataRow
                    If Not IsDBNull(.Item("Saldo")) Then
                        Return CDec(.Item("Saldo"))
                    Else
                        Return 0
                    End If

                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            If Relanzar Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Subtracts CajadbDatatable.Rows(j)'s Unidades from the matching article's Stock. It expects
    ''' dbConnection to be open already and ActualizaStock to be True.
    ''' </summary>
    Public Sub GuardarStockDeArticulos(ByVal j As Integer, ByVal Digitos As Integer)

        Dim CodBarras As String
        Dim dato As Boolean
        Dim Buscar As String = "Select * from Articulos where codbarras=? order by codbarras"
        Do
            Dim CantArticulos As Decimal
            Try
                If ActualizaStock = True Then
                    Dim Comando As OleDb.OleDbCommand 'para ver cant de articulos
                    Comando = New OleDb.OleDbCommand(Buscar, dbConnection)
                    Dim Comando1 As New OleDb.OleDbCommand 'para actualizar el stock de articulo con la cant de articulos de comando
                    Application.DoEvents()
                    With Comando1
                        .CommandType = System.Data.CommandType.Text
                    End With

                    ' With Digitos 24, the barcode "2412345678901" starts with "24" and has at
                    ' least 7 characters, so the article is looked up as "2412345"; any other
                    ' barcode is used whole.
                    If CajadbDatatable.Rows(j)("CodBarras").StartsWith(Trim(CStr(Digitos))) And CajadbDatatable.Rows(j)("CodBarras").Length >= 7 Then
                        CodBarras = CajadbDatatable.Rows(j)("CodBarras").Substring(0, 7)
                    Else
                        CodBarras = CajadbDatatable.Rows(j)("CodBarras")
                    End If


                    Comando.Parameters.Add("@CodBarras", OleDb.OleDbType.WChar, 13).Value = CodBarras
                    Dim Reader As OleDb.OleDbDataReader = Comando.ExecuteReader
                    ' The result of Read is not checked. When no article matches, reading Stock
                    ' throws, the Finally still closes the reader, and the Catch offers a retry.
                    Reader.Read()

                    Try
                        CantArticulos = Reader.Item("Stock")
                    Finally
                        ' The reader must be closed before Comando1 runs, because OleDb allows
                        ' only one open reader per connection.
                        Reader.Close()
                    End Try

                    Comando1.CommandText = "UPDATE Articulos SET Stock = ? WHERE CodBarras = ? "
                    Comando1.Parameters.Clear()
                    ' The new stock is the current stock minus Unidades. For example, Stock 30 and
                    ' Unidades 12 writes 18, sent as Single.
                    Comando1.Parameters.Add("@Stock", OleDb.OleDbType.[Single]).Value = CantArticulos - CajadbDatatable.Rows(j)("Unidades")
                    Comando1.Parameters.Add("@CodBarras", OleDb.OleDbType.WChar, 13).Value = CodBarras
                    Comando1.Connection = dbConnection
                    Comando1.ExecuteNonQuery()
                    Application.DoEvents()
                End If
                dato = True
            Catch ex As Exception
                MsgBox(ex.Message)
                dato = False
                ' Declining returns without throwing, so Button8_Click moves on to the next
                ' history row and later to the deletes.
                If MsgBox("Error al guardar Stock de Articulos, ¿Reintentar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Do
            End Try
        Loop While dato = False
    End Sub

    ''' <summary>
    ''' Reprinting goes straight to Reimprimir, with no check of the grid or its selection here.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Reimprimir()
    End Sub

End Class
