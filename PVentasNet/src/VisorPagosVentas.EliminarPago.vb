' Deletes a payment and the sale lines tied to it. The click handler first lowers the client's
' balance for rows with CodTipoPago 2, then adds each sold line's Unidades back to article stock,
' and then deletes the matching Historico and Pagos rows. Rows are matched by cash box, sale
' number and a window from the payment's Fecha to one second later. GuardaSaldoClientes reads the
' stored balance through SaldoCliente and writes the new value back. GuardarStockDeArticulos works
' on the Historico rows the handler loaded into the shared CajadbDatatable, over a connection the
' handler has already opened.
Imports PVentasNet.InicioCarga
Imports System.Data.OleDb

Partial Public Class VisorPagosVentas
    Inherits System.Windows.Forms.Form

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Set once the balance and stock step has run, even if the stock retry was declined. When
        ' the outer Catch loops back after a failed delete, those adjustments are skipped and only
        ' the deletes run again.
        Dim SaldosYStockAjustados As Boolean = False
        While True
            Try
                Dim nroCaja, codCliente, CodTipoPago, NroVenta, CodTipoFactura As Integer
                Dim Stock As Boolean
                Dim FechaFin, FechaInicio As Date
                Dim Monto As Decimal
                ' Checked on each pass of the retry loop, so a grid emptied by an earlier attempt
                ' ends the handler.
                If grdDataGridPagos.Rows.Count = 0 Then
                    MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If MsgBox("¿Está seguro de eliminar El pago seleccionado? Tambien se eliminarán los registros asociados en el detalle Histórico de ventas y las deudas asociadas de cuentas corrientes. Se recomienda hacer antes un back up.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' The selected row's sale, cash box, client, seller and its Fecha to Fecha+1s
                    ' window are copied into the filter controls before CargarGrilla reloads the
                    ' grid. The loop below then walks the reloaded rows, not only the selected
                    ' one.
                    Venta.Text = grdDataGridPagos.CurrentRow.Cells("CodVenta").Value
                    Hora1.Value = grdDataGridPagos.CurrentRow.Cells("Fecha").Value
                    Hora2.Value = DateAdd(DateInterval.Second, 1, grdDataGridPagos.CurrentRow.Cells("Fecha").Value)
                    Fecha1.Value = grdDataGridPagos.CurrentRow.Cells("Fecha").Value
                    Fecha2.Value = DateAdd(DateInterval.Second, 1, grdDataGridPagos.CurrentRow.Cells("Fecha").Value)
                    Clientes.Text = grdDataGridPagos.CurrentRow.Cells("CodCliente").Value
                    Cajas.Text = grdDataGridPagos.CurrentRow.Cells("NroCaja").Value
                    Vendedores.Text = grdDataGridPagos.CurrentRow.Cells("CodVendedor").Value
                    CargarGrilla()
                    ' Each row overwrites the same variables, so after the loop nroCaja, NroVenta,
                    ' CodTipoFactura and the date window hold the last row's values, and those
                    ' drive the stock read and both deletes.
                    For i As Integer = 0 To grdDataGridPagos.Rows.Count - 1
                        NroVenta = grdDataGridPagos.Rows(i).Cells("CodVenta").Value
                        FechaInicio = grdDataGridPagos.Rows(i).Cells("Fecha").Value
                        FechaFin = DateAdd(DateInterval.Second, 1, grdDataGridPagos.Rows(i).Cells("Fecha").Value)
                        nroCaja = grdDataGridPagos.Rows(i).Cells("NroCaja").Value
                        codCliente = grdDataGridPagos.Rows(i).Cells("CodCliente").Value
                        CodTipoPago = grdDataGridPagos.Rows(i).Cells("CodTipoPago").Value
                        ' Monto is Pago minus Vuelto, e.g. 100 - 20 = 80. A null Pago or
                        ' CodTipoPago 6 gives 0, so the balance written back equals the stored
                        ' one.
                        If IsDBNull(grdDataGridPagos.Rows(i).Cells("Pago").Value) Or CodTipoPago = 6 Then
                            Monto = 0
                        Else
                            Monto = grdDataGridPagos.Rows(i).Cells("Pago").Value - grdDataGridPagos.Rows(i).Cells("Vuelto").Value
                        End If
                        CodTipoFactura = grdDataGridPagos.Rows(i).Cells("CodTipoFactura").Value
                        ' Only rows with CodTipoPago 2, a non-negative client code and
                        ' CodTipoFactura other than 5 change the balance, and none do on a retry
                        ' once SaldosYStockAjustados is set.
                        If Not SaldosYStockAjustados AndAlso CodTipoPago = 2 And (codCliente >= 0) AndAlso (CodTipoFactura <> 5) Then
                            GuardaSaldoClientes(codCliente, Monto)
                        End If
                    Next
                    ' Repeats until the stock pass finishes or the user declines a retry;
                    ' declining leaves Stock False, but the handler still goes on to the deletes.
                    Do
                        Try
                            If ActualizaStock AndAlso Not SaldosYStockAjustados Then
                                ' Bar-code prefix passed to GuardarStockDeArticulos; the
                                ' configured DigitosInicioCodLocal replaces it unless the config
                                ' table is empty or the value is blank.
                                Dim Digitos As String = "24"
                                ConfigComerciodbDatatable.Clear()
                                ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
                                If ConfigComerciodbDatatable.Rows.Count <> 0 Then
                                    Digitos = ConfigComerciodbDatatable.Rows(0)("DigitosInicioCodLocal").ToString
                                    If Digitos = "" Then
                                        Digitos = "24"
                                    End If
                                End If
                                ' Opened here because GuardarStockDeArticulos runs its reader and
                                ' update on dbConnection without opening it.
                                dbConnection.Open()
                                ' OleDb binds the ? markers by position, so parameters must be
                                ' added in the order NroCaja, NroVenta, start, end. With a Fecha
                                ' of 10:15:30 the window takes rows stamped from 10:15:30 through
                                ' 10:15:31 inclusive.
                                Dim dbAdapter As New OleDbDataAdapter("Select Historico.* from Historico WHERE NroCaja=? and NroVenta = ? and  Fecha >=?  and Fecha <= ? ", dbConnection)
                                dbAdapter.SelectCommand.Parameters.Clear()
                                dbAdapter.SelectCommand.Parameters.Add("@NroCaja", OleDbType.Integer).Value = nroCaja
                                dbAdapter.SelectCommand.Parameters.Add("@NroVenta", OleDbType.Integer).Value = NroVenta
                                dbAdapter.SelectCommand.Parameters.Add("@Fechainicio", OleDbType.Date).Value = FechaInicio
                                dbAdapter.SelectCommand.Parameters.Add("@FechaFin", OleDbType.Date).Value = FechaFin
                                ' CajadbDatatable is shared: GuardarStockDeArticulos reads row j
                                ' of it, so it must be filled before the loop calls it.
                                CajadbDatatable.Clear()
                                dbAdapter.Fill(CajadbDatatable)
                                For j As Integer = 0 To CajadbDatatable.Rows.Count - 1
                                    ' With CodTipoFactura 5 no line's stock changes, matching the
                                    ' rule that skips the balance for that type.
                                    If CodTipoFactura <> 5 Then
                                        GuardarStockDeArticulos(j, Digitos)
                                    End If
                                Next
                                dbConnection.Close()
                            End If
                            ' Also reached when ActualizaStock is off or the adjustment already
                            ' ran, so the loop ends at once. A failure inside
                            ' GuardarStockDeArticulos is handled by its own prompt and does not
                            ' reach this Catch.
                            Stock = True
                        Catch ex As Exception
                            MsgBox(ex.Message)
                            Stock = False
                            dbConnection.Close()
                            If MsgBox("Error al guardar Stock, ¿Reintentar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                Exit Do
                            End If
                        End Try
                    Loop Until Stock = True
                    SaldosYStockAjustados = True

                    Dim NonQueryCom As New OleDbCommand
                    With NonQueryCom
                        .CommandType = CommandType.Text
                        ' Runs after the stock pass because that pass reads these same Historico
                        ' rows; deleting first would leave no lines to restore.
                        .CommandText = "DELETE Historico.* from Historico WHERE NroCaja=? and NroVenta =? and Fecha >=? and Fecha <= ? "
                        .Connection = dbConnection
                    End With
                    With NonQueryCom
                        .Parameters.Clear()
                        .Parameters.Add("@NroCaja", OleDbType.Integer).Value = nroCaja
                        .Parameters.Add("@NroVenta", OleDbType.Integer).Value = NroVenta
                        .Parameters.Add("@Fechainicio", OleDbType.Date).Value = FechaInicio
                        .Parameters.Add("@FechaFin", OleDbType.Date).Value = FechaFin
                    End With
                    dbConnection.Open()
                    NonQueryCom.ExecuteNonQuery()
                    dbConnection.Close()

                    Dim PagosNonQueryCom As New OleDbCommand

                    With PagosNonQueryCom
                        .CommandType = CommandType.Text
                        ' In Pagos the sale number is in CodVenta; the positional parameters and
                        ' one-second window match the Historico delete.
                        .CommandText = "DELETE Pagos.* from Pagos WHERE NroCaja=? and CodVenta =? and Fecha >= ? and Fecha <= ? "
                        .Parameters.Clear()
                        .Parameters.Add("@NroCaja", OleDbType.Integer).Value = nroCaja
                        .Parameters.Add("@NroVenta", OleDbType.Integer).Value = NroVenta
                        .Parameters.Add("@Fechainicio", OleDbType.Date).Value = FechaInicio
                        .Parameters.Add("@FechaFin", OleDbType.Date).Value = FechaFin
                        .Connection = dbConnection
                    End With

                    dbConnection.Open()
                    PagosNonQueryCom.ExecuteNonQuery()
                    dbConnection.Close()
                    ' Reached only after both deletes succeed; a failure jumps to the Catch
                    ' without refreshing the form.
                    Limpiar2()
                    CargarGrilla()
                End If
                ' Leaves the retry loop both after a completed deletion and when the user answered
                ' No to the confirmation.
                Exit While
            Catch ex As Exception
                ' A retry starts again at the confirmation; balances and stock already adjusted
                ' are not adjusted again.
                dbConnection.Close()
                MsgBox(ex.Message)
                ' Answering No ends the handler; a delete that already ran before the error stays
                ' applied.
                If MsgBox("Error al Eliminar Pagos y Ventas, ¿Reintentar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit While
                End If
            End Try
        End While
    End Sub

    ''' <summary>
    ''' The new balance is the stored one minus Pago, e.g. 500 - 80 = 420. SaldoCliente yields 0
    ''' when the client is missing; a failed read throws into the Catch, which offers a retry.
    ''' </summary>
    Public Sub GuardaSaldoClientes(ByVal Cliente As Integer, ByVal Pago As Decimal)
        ' Each attempt reads the stored balance again, so after a failed update the subtraction is
        ' made from the value currently in Clientes and is not applied twice.
        While True
            Try
                Dim NonQueryCom As New OleDbCommand
                Application.DoEvents()
                With NonQueryCom
                    .CommandType = CommandType.Text
                    .CommandText = "UPDATE Clientes SET Saldo= ? WHERE Codigo = ?"
                    .Parameters.Clear()
                    .Parameters.Add("@Saldo", OleDbType.Currency).Value = SaldoCliente(Cliente, True) - Pago
                    .Parameters.Add("@Codigo", OleDbType.Integer).Value = Cliente
                    .Connection = dbConnection
                    Application.DoEvents()
                    dbConnection.Open()
                    .ExecuteNonQuery()
                    dbConnection.Close()
                    .Dispose()
                End With
                Exit While
            Catch ex As Exception
                dbConnection.Close()
                MsgBox(ex.Message)
                If MsgBox("Error al guardar Saldo Cliente, ¿Reintentar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit While
                End If
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Reloads the whole Clientes table on each call. It returns 0 for a null Saldo or for an unknown
    ''' client (which also sets Fin). A failed read yields 0 too, or with Relanzar is thrown again, so
    ''' a caller that stores a balance does not take it for 0; the tickets keep printing with 0.
    ''' </summary>
    Public Function SaldoCliente(ByVal CodCliente As Integer, Optional ByVal Relanzar As Boolean = False) As Decimal

        Dim Saldo As Decimal

        Try

            Saldo = 0
            ' Reset on each call so Fin reports only this lookup; it is set below when the client
            ' is not found.
            Fin = False
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)

            ' Rows.Find needs a primary key, so Codigo is made the key before searching by
            ' CodCliente.
            Dim PrimaryKeyColumns(1) As DataColumn
            PrimaryKeyColumns(0) = ClientesdbDatatable.Columns("Codigo")
            ClientesdbDatatable.PrimaryKey = PrimaryKeyColumns
            With ClientesdbDatatable.Rows
                ClientesdbDataRow = .Find(CodCliente)
            End With

            If Not IsNothing(ClientesdbDataRow) Then
                With ClientesdbDataRow
                    If Not IsDBNull(.Item("Saldo")) Then
                        Saldo = .Item("Saldo")
                    Else
                        Saldo = 0
                    End If
                    Return Saldo
                End With
            Else
                MsgBox("Error, el Cliente no existe")
                Fin = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            If Relanzar Then Throw
        End Try

    End Function

    ''' <summary>
    ''' Adds the Unidades of row j of CajadbDatatable back to the matching article's Stock. It
    ''' expects dbConnection to be open and CajadbDatatable filled by the caller, and it neither
    ''' opens nor closes the connection. Declining a retry returns normally, so the caller moves on
    ''' to the next line.
    ''' </summary>
    Public Sub GuardarStockDeArticulos(ByVal j As Integer, ByVal Digitos As Integer)

        Dim Cod As String
        Dim consulta As String = "Select * from Articulos where codbarras=? order by codbarras"
        While True
            Dim Stock As Single
            Dim ArticulodbDataReader As OleDbDataReader

            Try
                Dim cmd As New OleDbCommand()

                Application.DoEvents()

                cmd.CommandType = CommandType.Text
                Dim ComandoConsulta As New OleDbCommand(consulta, dbConnection)
                ' A code that starts with the prefix and has at least 7 characters is cut to its
                ' first 7, e.g. with prefix 24, 2412345006789 becomes 2412345. Other codes are
                ' looked up as stored.
                If CajadbDatatable.Rows(j).Item("CodBarras").StartsWith(Trim(Digitos)) And CajadbDatatable.Rows(j).Item("CodBarras").Length >= 7 Then
                    Cod = CajadbDatatable.Rows(j).Item("CodBarras").Substring(0, 7)
                Else
                    Cod = CajadbDatatable.Rows(j).Item("CodBarras")
                End If
                ComandoConsulta.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Cod
                ArticulodbDataReader = ComandoConsulta.ExecuteReader()

                ' When no article matches, Read finds no row and reading Stock throws, so the
                ' Catch offers a retry.
                ArticulodbDataReader.Read()
                Stock = ArticulodbDataReader.Item("Stock")
                ArticulodbDataReader.Close()

                ' A retry after a failed update reads Stock again first, so the units are not
                ' added twice.
                cmd.CommandText = "UPDATE Articulos SET Stock = ? WHERE CodBarras = ? "
                cmd.Parameters.Clear()
                ' The sold units are added back, e.g. Stock 10 plus Unidades 3 gives 13, stored as
                ' Single.
                cmd.Parameters.Add("@Stock", OleDbType.Single).Value = Stock + Convert.ToSingle(CDec(CajadbDatatable.Rows(j).Item("Unidades")))
                cmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Cod
                cmd.Connection = dbConnection
                cmd.ExecuteNonQuery()
                Application.DoEvents()

                Exit While
            Catch ex As Exception
                ' The reader is closed before retrying because the next reader and update run on
                ' the same connection.
                If ArticulodbDataReader IsNot Nothing AndAlso Not ArticulodbDataReader.IsClosed Then ArticulodbDataReader.Close()
                MsgBox(ex.Message)
                If MsgBox("Error al guardar Stock de Articulos, ¿Reintentar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit While
                End If
            End Try
        End While

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Reimprimir()
    End Sub

End Class
