' Renumbers sale and purchase codes per cash register so that payment rows and history rows agree,
' handles the menu items that open child or dialog forms, and makes a dated backup of the database
' when the main form closes. The repair loads, for each register from 1 to the highest register
' number, the payments and history rows from a fixed cutoff date onward, ordered by time. It walks
' consecutive payment rows, rewrites the code in both tables for the one-second window of each
' row, and stores the next free number per register. NroCaja is overwritten for each register and
' restored at the end. The connection is opened and closed around each single UPDATE.
Partial Friend Class Principal
    Inherits System.Windows.Forms.Form

    ' El adaptador de datos utilizados para recuperar los datos

    ' La tabla de datos utilizados para almacenar los datos recuperados.


    Public Sub ReparadorBD()
        ' When Inicio is True, the repair runs with no confirmation and no final message, and the
        ' toolbar keeps its state until the end; otherwise the user must confirm first.
        If Not Inicio Then
            Ayuda.Visible = False
            Salir.Visible = False
            ToolContador.Visible = True
            Dim Resp As MsgBoxResult = MsgBox("Se reparará base de datos (PUEDE TARDAR BASTANTE SEGÚN SU TAMAÑO), Continuar?", MsgBoxStyle.YesNo)
            ' Answering No puts the toolbar back the same way the end of the method does, so the
            ' form looks unchanged.
            If Resp = vbNo Then
                Ayuda.Visible = True
                Salir.Visible = True
                ToolContador.Visible = False
                ToolContador.AutoSize = False
                Exit Sub
            End If
        End If
        ' These two commands are reused for every UPDATE below. OleDb binds the "?" placeholders
        ' by position in the order parameters are added, not by name, so each use clears the list
        ' and adds the values in the exact order of the placeholders.
        Dim uc As New OleDb.OleDbCommand
        Dim uc2 As New OleDb.OleDbCommand
        MaximoCajadbDataTable.Clear()
        ' The first cell of the first row is taken as the highest register number, so the outer
        ' loop covers registers 1 through that value. This read sits outside any Try, so an empty
        ' result raises out of the method.
        MaximoCajadbAdapter.Fill(MaximoCajadbDataTable)
        Dim NC As Integer
        ' The loop assigns each register to NroCaja before calling the save and normalize helpers,
        ' so the user's own register is kept here and restored after the loop.
        NC = NroCaja
        Dim MaxCaja As Integer
        MaxCaja = CInt(MaximoCajadbDataTable.Rows(0).Item(0))
        Dim ultPagos, VentasPago As Integer
        Dim VentaHis As Integer
        Dim ultPagosProveedores, ComprasPago As Integer
        Dim CompraHis As Integer
        Dim CodVenta, CodCompra As Integer
        Dim ultVenta, ultCompra As Integer
        Dim Fecha, FechaComp, Ult, Ul As Date
        ' Only rows dated on or after this fixed cutoff are read and repaired; older rows are left
        ' as they are.
        Dim Hoy As Date = #4/1/2021#
        For x = 1 To MaxCaja
            ' The adapters are rebuilt for each register. Ordering by Fecha ascending is what
            ' makes comparing row y with row y+1 below a comparison of one entry with the next in
            ' time.
            Dim dtaPagos = New System.Data.OleDb.OleDbDataAdapter("Select * from Pagos where NroCaja=? and Fecha>=?  order by Fecha ASC", dbConnection)
            Dim dtaPagosProveedores = New System.Data.OleDb.OleDbDataAdapter("Select * from PagosProveedores where NroCaja=? and Fecha>=? order by Fecha ASC", dbConnection)
            Dim dtaHistorico = New System.Data.OleDb.OleDbDataAdapter("Select * from Historico where NroCaja=? and Fecha>=?  order by Fecha ASC", dbConnection)
            Dim dtaHistoricoCompras = New System.Data.OleDb.OleDbDataAdapter("Select * from HistoricoCompras where NroCaja=? and Fecha>=? order by Fecha ASC", dbConnection)
            ' The parameters go in the same order as the placeholders, NroCaja then Fecha, because
            ' OleDb matches them by position.
            dtaPagos.SelectCommand.Parameters.Clear()
            dtaPagos.SelectCommand.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
            dtaPagos.SelectCommand.Parameters.Add("@Fecha", OleDb.OleDbType.Date).Value = Hoy
            dtaPagosProveedores.SelectCommand.Parameters.Clear()
            dtaPagosProveedores.SelectCommand.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
            dtaPagosProveedores.SelectCommand.Parameters.Add("@Fecha", OleDb.OleDbType.Date).Value = Hoy
            dtaHistorico.SelectCommand.Parameters.Clear()
            dtaHistorico.SelectCommand.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
            dtaHistorico.SelectCommand.Parameters.Add("@Fecha", OleDb.OleDbType.Date).Value = Hoy
            dtaHistoricoCompras.SelectCommand.Parameters.Clear()
            dtaHistoricoCompras.SelectCommand.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
            dtaHistoricoCompras.SelectCommand.Parameters.Add("@Fecha", OleDb.OleDbType.Date).Value = Hoy
            Dim dtPagos = New DataTable
            Dim dtPagosProveedores = New DataTable
            Dim dtHistorico = New DataTable
            Dim dtHistoricoCompras = New DataTable
            dtaPagos.Fill(dtPagos)
            dtaPagosProveedores.Fill(dtPagosProveedores)
            dtaHistorico.Fill(dtHistorico)
            dtaHistoricoCompras.Fill(dtHistoricoCompras)
            ' These row counts set both the bounds of the pairwise loops and the "n of total"
            ' progress text.
            ultPagos = dtPagos.Rows.Count
            ultPagosProveedores = dtPagosProveedores.Rows.Count
            ' If the register has no Pagos rows, or no Historico row falls in the one-second
            ' window, indexing Rows(0) raises an error. The Catch then skips the rest of the sales
            ' pass for this register, and the purchases pass still runs.
            Try
                ' The string-to-Integer and string-to-Date assignments depend on VB implicit
                ' conversion of the field text.
                VentasPago = dtPagos.Rows(0).Item("CodVenta").ToString
                VentaHis = dtPagos.Rows(0).Item("CodVenta").ToString
                FechaComp = dtPagos.Rows(0).Item("Fecha").ToString
                NroCaja = x
                ' The normalized first code becomes the running counter ultVenta. Each later row
                ' is compared against this counter.
                VentaHis = NormalizarVenta(VentaHis)
                ultVenta = VentaHis
                ' Rebuilding the date drops any fraction of a second. Ult is one second later,
                ' which gives an inclusive window: a row stamped 10:15:30 matches history rows
                ' from 10:15:30 to 10:15:31.
                Fecha = New Date(FechaComp.Year, FechaComp.Month, FechaComp.Day, FechaComp.Hour, FechaComp.Minute, FechaComp.Second)
                Ult = Fecha
                Ult = Ult.AddSeconds(1)
                ' DataTable.Select date literals between # signs are read in invariant
                ' (month/day/year) form, hence the explicit MM/dd/yyyy format whatever the machine
                ' culture.
                Dim rowPago As DataRow() = dtHistorico.Select("Fecha>=#" & Fecha.ToString("MM/dd/yyyy HH:mm:ss") & "# And Fecha <=#" & Ult.ToString("MM/dd/yyyy HH:mm:ss") & "#")
                CodVenta = rowPago(0).Item("NroVenta").ToString
                '-------------------control de 2 ventas iguales----------------------------------
                If VentasPago <> VentaHis Or VentasPago <> CodVenta Then
                    ' If the payment code differs from the normalized code or from the matching
                    ' history code, both tables are set to the normalized code for that window.
                    ' For example, with a Pagos value of 15, a normalized value of 15 and a
                    ' Historico value of 14, both tables become 15.
                    uc.CommandType = CommandType.Text
                    uc.CommandText = "UPDATE Pagos SET CodVenta=? where (Fecha>=?) and (Fecha<=?) and NroCaja=? "
                    uc.Parameters.Clear()
                    uc.Parameters.Add("@CodVenta", OleDb.OleDbType.Integer).Value = VentaHis
                    uc.Parameters.Add("@Fecha1", OleDb.OleDbType.Date).Value = Fecha
                    uc.Parameters.Add("@Fecha2", OleDb.OleDbType.Date).Value = Ult
                    uc.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
                    uc.Connection = dbConnection
                    ' The connection is opened only for the ExecuteNonQuery and closed again right
                    ' after. The adapters' Fill calls above open and close a closed connection
                    ' themselves.
                    dbConnection.Open()
                    uc.ExecuteNonQuery()
                    dbConnection.Close()
                    uc2.CommandType = CommandType.Text
                    uc2.CommandText = "UPDATE Historico SET NroVenta=? where (Fecha>=?) and (Fecha<=?) and ( NroCaja=? )"
                    uc2.Parameters.Clear()
                    uc2.Parameters.Add("@NroVenta2", OleDb.OleDbType.Integer).Value = VentaHis
                    uc2.Parameters.Add("@Fecha1", OleDb.OleDbType.Date).Value = Fecha
                    uc2.Parameters.Add("@Fecha2", OleDb.OleDbType.Date).Value = Ult
                    uc2.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
                    uc2.Connection = dbConnection
                    dbConnection.Open()
                    uc2.ExecuteNonQuery()
                    dbConnection.Close()
                    ultVenta = VentaHis
                End If
                '-------------------fin control de 2 ventas iguales-------------------------------
                CambiarCursor()
                ' DoEvents lets the status strip repaint and the UI respond during what can be a
                ' long loop.
                ToolContador.Text = "Reparando Ventas , Caja:" & x & " , " & 1 & " de " & ultPagos
                DoEvents()
                ' Each iteration compares row y (previous) with row y+1 (current). With 4 rows, y
                ' runs 0, 1, 2 and the counter shows 2, 3, 4 of 4. The first row was handled
                ' above.
                If ultPagos > 1 Then
                    For y = 0 To ultPagos - 2
                        ToolContador.Text = "Reparando Ventas , Caja:" & x & " , " & y + 2 & " de " & ultPagos
                        DoEvents()
                        ' The previous row's values come from dtPagos as it was filled. The
                        ' UPDATEs in earlier iterations change the database, not this table, so
                        ' VentasPago is the original code and not the rewritten one.
                        VentasPago = dtPagos.Rows(y).Item("CodVenta").ToString
                        FechaComp = dtPagos.Rows(y).Item("Fecha").ToString
                        VentaHis = dtPagos.Rows(y + 1).Item("CodVenta").ToString
                        Fecha = dtPagos.Rows(y + 1).Item("Fecha").ToString
                        ' Ult and Ul bound the one-second window of the current row. This window
                        ' is used for both the history lookup and the UPDATEs.
                        Ult = New Date(Fecha.Year, Fecha.Month, Fecha.Day, Fecha.Hour, Fecha.Minute, Fecha.Second)
                        Ul = Ult
                        Ul = Ul.AddSeconds(1)
                        rowPago = dtHistorico.Select("Fecha>=#" & Ult.ToString("MM/dd/yyyy HH:mm:ss") & "# And Fecha <=#" & Ul.ToString("MM/dd/yyyy HH:mm:ss") & "#")
                        CodVenta = rowPago(0).Item("NroVenta").ToString
                        NroCaja = x
                        ' A row with the same timestamp and the same code as the previous row is
                        ' treated as another payment line of the same sale. Nothing is changed and
                        ' the counter does not advance.
                        If Not (FechaComp = Fecha And VentasPago = VentaHis) Then
                            ' ultVenta becomes the expected number for the current row: one more
                            ' than the last assigned code.
                            ultVenta = ultVenta + 1
                            ' A jump of two or more is accepted as a new starting point. For
                            ' example, previous 20 and current 25 give ultVenta = 25 and
                            ' VentasPago = 24, so the current code then looks consecutive.
                            If VentaHis >= VentasPago + 2 Then
                                ultVenta = VentaHis
                                VentasPago = VentaHis - 1
                            End If
                            ' Work is done only when the current code differs from the expected
                            ' counter or from its history row, or when it still runs ahead of the
                            ' previous code by more than one.
                            If VentaHis <> ultVenta Or VentaHis <> CodVenta Or VentaHis > VentasPago + 1 Then
                                ' The current code is normalized unless it is later in time and
                                ' not below previous+1, and only while it does not exceed
                                ' NroVenta.
                                If Not (Fecha > FechaComp And VentaHis >= VentasPago + 1) And VentaHis <= NroVenta Then
                                    VentaHis = NormalizarVenta(VentaHis)
                                End If
                                ' A later row carrying a smaller code than the previous one gets
                                ' its code from CalcularUltimoNumeroDeVenta, based on the previous
                                ' code.
                                If Fecha > FechaComp And VentaHis < VentasPago Then
                                    VentaHis = CalcularUltimoNumeroDeVenta(VentasPago)
                                End If
                                ' If the normalized code landed on the counter for a new
                                ' timestamp, the counter is pinned to previous+1. A row sharing
                                ' the previous row's timestamp instead reuses the previous code,
                                ' so rows in the same second stay one sale.
                                If FechaComp <> Fecha And ultVenta = VentaHis Then
                                    ultVenta = VentasPago + 1
                                End If
                                If FechaComp = Fecha Then
                                    ultVenta = VentasPago
                                End If
                                If Not (Fecha > FechaComp And VentaHis > VentasPago + 1) Or Not (FechaComp <> Fecha And VentaHis = VentasPago + 1) Or (FechaComp <> Fecha And VentaHis = VentasPago) Or (FechaComp <> Fecha And VentaHis < VentasPago) Then
                                    ' After normalization the code can again equal the previous
                                    ' one at the same timestamp; in that case the rows are left
                                    ' untouched.
                                    If Not (VentaHis = VentasPago And FechaComp = Fecha) Then
                                        ' The current row's window is rewritten in both Pagos and
                                        ' Historico with ultVenta, the counter, and not with
                                        ' VentaHis. VentaHis only steers how the counter is set.
                                        uc.CommandType = CommandType.Text
                                        uc.CommandText = "UPDATE Pagos SET CodVenta=? where (Fecha>=?) and (Fecha<=?)  and  NroCaja=? "
                                        uc.Parameters.Clear()
                                        uc.Parameters.Add("@CodVenta2", OleDb.OleDbType.Integer).Value = ultVenta
                                        uc.Parameters.Add("@Fecha1", OleDb.OleDbType.Date).Value = Ult
                                        uc.Parameters.Add("@Fecha2", OleDb.OleDbType.Date).Value = Ul
                                        uc.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
                                        uc.Connection = dbConnection
                                        dbConnection.Open()
                                        uc.ExecuteNonQuery()
                                        dbConnection.Close()
                                        uc2.CommandType = CommandType.Text
                                        uc2.CommandText = "UPDATE Historico SET NroVenta=? where (Fecha>=?) and (Fecha<=?) and ( NroCaja=? )"
                                        uc2.Parameters.Clear()
                                        uc2.Parameters.Add("@NroVenta2", OleDb.OleDbType.Integer).Value = ultVenta
                                        uc2.Parameters.Add("@Fecha1", OleDb.OleDbType.Date).Value = Ult
                                        uc2.Parameters.Add("@Fecha2", OleDb.OleDbType.Date).Value = Ul
                                        uc2.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
                                        uc2.Connection = dbConnection
                                        dbConnection.Open()
                                        uc2.ExecuteNonQuery()
                                        dbConnection.Close()
                                    End If
                                End If
                            End If
                        End If
                    Next
                    ' Both branches save the next free sale number for this register. A final
                    ' counter of 57 stores 58, with NroCaja set to the register just processed.
                    NroCaja = x
                    Dim ult1 As Integer = ultVenta + 1
                    GuardarNroVenta(ult1)
                Else
                    NroCaja = x
                    Dim ult1 As Integer = ultVenta + 1
                    GuardarNroVenta(ult1)
                End If
            Catch ex As Exception
                ' The connection is closed in case a failure came between Open and Close. The
                ' cursor is then restored, and processing moves on to the purchases pass of the
                ' same register.
                dbConnection.Close()
                MOk()
                CambiarCursor()
                Exit Try
            End Try
            ' The purchases pass follows the sales pass using PagosProveedores and
            ' HistoricoCompras. It has no same-timestamp skip and no re-basing on gaps, so its
            ' counter rises by one on every pair.
            Try
                ComprasPago = dtPagosProveedores.Rows(0).Item("CodCompra").ToString
                CompraHis = dtPagosProveedores.Rows(0).Item("CodCompra").ToString
                FechaComp = dtPagosProveedores.Rows(0).Item("Fecha").ToString
                NroCaja = x
                CompraHis = NormalizarCompra(CompraHis)
                ultCompra = CompraHis
                Fecha = New Date(FechaComp.Year, FechaComp.Month, FechaComp.Day, FechaComp.Hour, FechaComp.Minute, FechaComp.Second)
                Ult = Fecha
                Ult = Ult.AddSeconds(1)
                ' This uses the same inclusive one-second window and invariant date literal as the
                ' sales lookup.
                Dim rowPago As DataRow() = dtHistoricoCompras.Select("Fecha>=#" & Fecha.ToString("MM/dd/yyyy HH:mm:ss") & "# And Fecha <=#" & Ult.ToString("MM/dd/yyyy HH:mm:ss") & "#")
                CodCompra = rowPago(0).Item("NroCompra").ToString
                ' The first purchase row is aligned to its normalized code in both tables when
                ' either stored code differs.
                If ComprasPago <> CompraHis Or ComprasPago <> CodCompra Then
                    uc.CommandType = CommandType.Text
                    uc.CommandText = "UPDATE PagosProveedores SET CodCompra=? where  (Fecha>=?) and (Fecha<=?)  and  NroCaja=? "
                    uc.Parameters.Clear()
                    uc.Parameters.Add("@CodCompra", OleDb.OleDbType.Integer).Value = CompraHis
                    uc.Parameters.Add("@Fecha1", OleDb.OleDbType.Date).Value = Fecha
                    uc.Parameters.Add("@Fecha2", OleDb.OleDbType.Date).Value = Ult
                    uc.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
                    uc.Connection = dbConnection
                    dbConnection.Open()
                    uc.ExecuteNonQuery()
                    dbConnection.Close()
                    uc2.CommandType = CommandType.Text
                    uc2.CommandText = "UPDATE HistoricoCompras SET NroCompra=? where (Fecha>=?) and (Fecha<=?) and ( NroCaja=? )"
                    uc2.Parameters.Clear()
                    uc2.Parameters.Add("@NroCompra2", OleDb.OleDbType.Integer).Value = CompraHis
                    uc2.Parameters.Add("@Fecha1", OleDb.OleDbType.Date).Value = Fecha
                    uc2.Parameters.Add("@Fecha2", OleDb.OleDbType.Date).Value = Ult
                    uc2.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
                    uc2.Connection = dbConnection
                    dbConnection.Open()
                    uc2.ExecuteNonQuery()
                    dbConnection.Close()
                    ultCompra = CompraHis
                End If
                CambiarCursor()
                ToolContador.Text = "Reparando Compras , Caja:" & x & " , " & 1 & " de " & ultPagosProveedores
                DoEvents()
                If ultPagosProveedores > 1 Then
                    For y = 0 To ultPagosProveedores - 2
                        ToolContador.Text = "Reparando Compras , Caja:" & x & " , " & y + 2 & " de " & ultPagosProveedores
                        DoEvents()
                        ComprasPago = dtPagosProveedores.Rows(y).Item("CodCompra").ToString
                        FechaComp = dtPagosProveedores.Rows(y).Item("Fecha").ToString
                        CompraHis = dtPagosProveedores.Rows(y + 1).Item("CodCompra").ToString
                        Fecha = dtPagosProveedores.Rows(y + 1).Item("Fecha").ToString
                        Ult = New Date(Fecha.Year, Fecha.Month, Fecha.Day, Fecha.Hour, Fecha.Minute, Fecha.Second)
                        Ul = Ult
                        Ul = Ul.AddSeconds(1)
                        rowPago = dtHistoricoCompras.Select("Fecha>=#" & Ult.ToString("MM/dd/yyyy HH:mm:ss") & "# And Fecha <=#" & Ul.ToString("MM/dd/yyyy HH:mm:ss") & "#")
                        CodCompra = rowPago(0).Item("NroCompra").ToString
                        NroCaja = x
                        ' Unlike the sales pass, the purchase counter advances unconditionally,
                        ' even for rows that share the previous row's timestamp and code.
                        ultCompra = ultCompra + 1
                        ' The extra test against ComprasPago + 1 means any non-consecutive pair is
                        ' examined, including jumps forward.
                        If CompraHis <> ultCompra Or CompraHis <> CodCompra Or CompraHis <> ComprasPago + 1 Then
                            If Not (Fecha > FechaComp And CompraHis >= ComprasPago + 1) And CompraHis <= NroCompra Then
                                CompraHis = NormalizarCompra(CompraHis)
                            End If
                            If Fecha > FechaComp And CompraHis < ComprasPago Then
                                CompraHis = CalcularUltimoNumeroDeCompra(ComprasPago)
                            End If
                            If FechaComp <> Fecha And ultCompra = CompraHis Then
                                ultCompra = ComprasPago + 1
                            End If
                            If FechaComp = Fecha Then
                                ultCompra = ComprasPago
                            End If
                            If Not (Fecha > FechaComp And CompraHis > ComprasPago + 1) Or Not (FechaComp <> Fecha And CompraHis = ComprasPago + 1) Or (FechaComp <> Fecha And CompraHis = ComprasPago) Or (FechaComp <> Fecha And CompraHis < ComprasPago) Then
                                ' When normalization leaves the same code at the same timestamp,
                                ' nothing is written; otherwise both tables take the counter value
                                ' for the current row's window.
                                If Not (CompraHis = ComprasPago And FechaComp = Fecha) Then
                                    uc.CommandType = CommandType.Text
                                    uc.CommandText = "UPDATE PagosProveedores SET CodCompra=? where (Fecha>=?) and (Fecha<=?)  and  NroCaja=? "
                                    uc.Parameters.Clear()
                                    uc.Parameters.Add("@CodCompra2", OleDb.OleDbType.Integer).Value = ultCompra
                                    uc.Parameters.Add("@Fecha1", OleDb.OleDbType.Date).Value = Ult
                                    uc.Parameters.Add("@Fecha2", OleDb.OleDbType.Date).Value = Ul
                                    uc.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
                                    uc.Connection = dbConnection
                                    dbConnection.Open()
                                    uc.ExecuteNonQuery()
                                    dbConnection.Close()
                                    uc2.CommandType = CommandType.Text
                                    uc2.CommandText = "UPDATE HistoricoCompras SET NroCompra=? where (Fecha>=?) and (Fecha<=?) and ( NroCaja=? )"
                                    uc2.Parameters.Clear()
                                    uc2.Parameters.Add("@NroCompra2", OleDb.OleDbType.Integer).Value = ultCompra
                                    uc2.Parameters.Add("@Fecha1", OleDb.OleDbType.Date).Value = Ult
                                    uc2.Parameters.Add("@Fecha2", OleDb.OleDbType.Date).Value = Ul
                                    uc2.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = x
                                    uc2.Connection = dbConnection
                                    dbConnection.Open()
                                    uc2.ExecuteNonQuery()
                                    dbConnection.Close()
                                End If
                            End If
                        End If
                    Next
                    ' The next free purchase number for this register is stored as the counter
                    ' plus one.
                    NroCaja = x
                    Dim ult1 As Integer = ultCompra + 1
                    GuardarNroCompra(ult1)
                Else
                    NroCaja = x
                    Dim ult1 As Integer = ultCompra + 1
                    GuardarNroCompra(ult1)
                End If
            Catch ex As Exception
                dbConnection.Close()
                MOk()
                CambiarCursor()
                Exit Try
            End Try
        Next x
        ' The user's own register number is restored, since every register iteration has
        ' overwritten it.
        NroCaja = NC
        MOk()
        Ayuda.Visible = True
        Salir.Visible = True
        ToolContador.Visible = False
        ToolContador.AutoSize = False
        ' The completion message appears only for a run the user confirmed, matching the
        ' confirmation prompt at the top.
        If Not Inicio Then MsgBox("¡Se reparo la base de datos!")
    End Sub

    Public Sub Direccion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Direccion.Click
        ' After the modal dialog closes, the user is told the change takes effect on restart.
        ' Choosing Yes ends the application right away with the End statement.
        Direcc.ShowDialog()
        MsgBox("Reinicie el Sistema para actualizar los datos")
        Dim result = MsgBox("¿Cerrar el sistema ahora?", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.Yes Then
            End
        End If
    End Sub

    Public Sub Envases_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Envases.Click
        ' Tag works as an "already shown" flag on the default form instance. The first click makes
        ' it an MDI child of this form, shows it and sets Tag. Later clicks only bring it to the
        ' front maximized. Tag is not reset here.
        CambiarCursor()
        If ABMEnvases.Tag Then
            ABMEnvases.BringToFront()
            ABMEnvases.WindowState = FormWindowState.Maximized
        Else
            ABMEnvases.MdiParent = Me
            ABMEnvases.Show()
            ABMEnvases.Tag = True
        End If
        MOk()
    End Sub

    Public Sub Marcas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Marcas.Click
        ' This is the same open-once pattern as Envases: Tag marks that ABMMarcas was already
        ' parented and shown.
        CambiarCursor()
        If ABMMarcas.Tag Then
            ABMMarcas.BringToFront()
            ABMMarcas.WindowState = FormWindowState.Maximized
        Else
            ABMMarcas.MdiParent = Me
            ABMMarcas.Show()
            ABMMarcas.Tag = True
        End If
        MOk()
    End Sub

    Private Sub Principal_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Any failure below, whether in creating the folder, deleting, copying or parsing a backup
        ' name, jumps to OnError. The error is shown and the remaining backup and pruning steps
        ' are abandoned.
        On Error GoTo OnError
        Dim DB As String = PathArchivo & "\Ventas.mdb"
        Dim FileDest As String
        ' There is one backup per day, named AB followed by the day, month and two-digit year.
        ' Closing twice on the same day replaces that day's file.
        FileDest = PathArchivo & "\AutoBack\AB" & Format(Now, "ddMMyy") & ".mdb"
        frmSplash2.ShowDialog()
        Fin = True
        Dim nd As String
        ' Dir with vbDirectory returns an empty string when the AutoBack folder does not exist, so
        ' the folder is created before copying.
        nd = Dir(PathArchivo & "\AutoBack", vbDirectory)
        If nd = "" Then
            MkDir(PathArchivo & "\AutoBack")
        End If
        Dim NombreArchivoHoy As String
        NombreArchivoHoy = Dir(FileDest, vbNormal)
        ' Today's backup is deleted first, and CopyFile is also told to overwrite. Either way the
        ' file ends up holding the database as it is at close.
        If NombreArchivoHoy <> "" Then Kill(FileDest)
        My.Computer.FileSystem.CopyFile(DB, FileDest, True)
        NombreArchivoHoy = Dir(PathArchivo & "\AutoBack\AB??????.mdb", vbNormal)   ' Obtengo la él primer archivo AB*.MDB que machee en el directorio.
        Dim ArchivoHoy As String
        ' Subtracting 7 from the OLE Automation date moves back seven days. Formatting it as
        ' yyMMdd gives a string that sorts by date, so a plain string comparison can find older
        ' backups.
        ArchivoHoy = Format(System.DateTime.FromOADate(Now.ToOADate - 7.0), "yyMMdd")
        Do While NombreArchivoHoy <> ""   ' Inicio el bucle mientras encuentre algún archivo .mdb.
            ' The day, month and year digits at positions 3, 5 and 7 of the backup name are
            ' rebuilt into a date and reformatted as yyMMdd. That makes the string comparable with
            ' the cutoff. A name that does not parse raises an error and goes to OnError.
            DB = Format(DateSerial(CInt(Mid(NombreArchivoHoy, 7, 2)), CInt(Mid(NombreArchivoHoy, 5, 2)), CInt(Mid(NombreArchivoHoy, 3, 2))), "yyMMdd")
            If DB < ArchivoHoy Then Kill(PathArchivo & "\AutoBack\" & NombreArchivoHoy)
            ' Dir with no arguments returns the next match of the previous pattern, and an empty
            ' string ends the loop.
            NombreArchivoHoy = Dir()   ' Ver la con nuevo archivo .mdb.
        Loop
        Exit Sub
OnError:
        MsgBox(Err.Description, CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "¡Error!")
    End Sub

    Public Sub Pasword_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Pasword.Click
        ' The default instance is disposed after the modal dialog, so the next click creates a
        ' fresh form. As with Direccion, Yes ends the application through End.
        PassFrm.ShowDialog()
        PassFrm.Dispose()
        MsgBox("Reinicie el Sistema para actualizar los datos")
        Dim result = MsgBox("¿Cerrar el sistema ahora?", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.Yes Then
            End
        End If
    End Sub

End Class
