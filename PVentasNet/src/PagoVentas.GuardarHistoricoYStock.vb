' Records each sold line into the Historico table and subtracts sold quantities from Articulos
' stock, through OLE DB commands on the shared dbConnection. Lines come either from
' CajadbDatatable, which holds quantities in Cantidad and per-row sale and register numbers, or
' from HistoricodbDatatable, which holds quantities in Unidades and takes NroVenta and NroCaja
' from form fields. Each save routine wraps one write in a loop that builds a fresh command per
' attempt and repeats until it succeeds or the user declines a retry. The form also handles
' confirming payment reset or cancel and picking, loading and validating the client code.
Imports System.Data.OleDb

Partial Public Class PagoVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for confirmation first; Reiniciar runs only on a Yes answer, and a No leaves the
    ''' entered payments untouched.
    ''' </summary>
    Private Sub BorrarPagos_Click(sender As System.Object, e As System.EventArgs) Handles BorrarPagos.Click
        Dim Resp As Byte
        Resp = MsgBox("¿Está seguro de Borrar los Pagos?", MsgBoxStyle.YesNo)
        If Resp = MsgBoxResult.Yes Then Reiniciar()
    End Sub
    ''' <summary>
    ''' Closing the form is also gated behind a Yes/No prompt, so a stray click cannot abandon the
    ''' payment.
    ''' </summary>
    Private Sub CancelarPagos_Click(sender As System.Object, e As System.EventArgs) Handles CancelarPagos.Click
        Dim Resp As Byte
        Resp = MsgBox("¿Está seguro de cancelar el pago?", MsgBoxStyle.YesNo)
        If Resp = MsgBoxResult.Yes Then Me.Close()
    End Sub
    ''' <summary>
    ''' Inserts row J of CajadbDatatable into Historico, signing units and price by the row's
    ''' operation code. On failure it shows the error and offers a retry. If the user declines, it
    ''' returns normally without writing, so callers cannot tell a skipped row from a saved one.
    ''' </summary>
    Sub GuaradarHistoricoDeVentasDeArticulos(ByVal J As Integer, ByVal FechaRegistro As Date)
        Dim CodOperacion As Char
        Dim oleDBCmd As OleDbCommand
        Dim regUnidadesv As Single
        Dim Registrado As Boolean

        Dim RespuestaMsg As MsgBoxResult

        ' Registrado drives the retry: it turns True only after ExecuteNonQuery returns, and the
        ' Catch sets it False so the loop repeats unless the user answers No.
        Do
            Try
                ' A new command per attempt keeps a retry from inheriting parameters already added
                ' in a failed pass.
                oleDBCmd = New OleDb.OleDbCommand
                Application.DoEvents()
                oleDBCmd.CommandType = CommandType.Text
                ' When Tpago(0) is 6, the insert leaves out Costo, PrecioUnitario, PrecioVenta,
                ' CodOperacion and TasaIVA. Otherwise all nineteen columns are written.
                If Tpago(0) <> 6 Then
                    ' OLE DB binds the ? placeholders by position, not by name, so parameters must
                    ' be added in exactly the column order of the INSERT below.
                    oleDBCmd.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                    oleDBCmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CajadbDatatable.Rows(J).Item("CodBarras")
                    oleDBCmd.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = CajadbDatatable.Rows(J).Item("CodSeccion")
                    oleDBCmd.Parameters.Add("@Descripcion", OleDbType.WChar, 100).Value = CajadbDatatable.Rows(J).Item("Descripcion")
                    oleDBCmd.Parameters.Add("@Porcentaje", OleDbType.Single).Value = CajadbDatatable.Rows(J).Item("Porcentaje")
                    oleDBCmd.Parameters.Add("@Stock", OleDbType.Single).Value = CajadbDatatable.Rows(J).Item("Stock")
                    oleDBCmd.Parameters.Add("@CodUnidad", OleDbType.SmallInt).Value = CajadbDatatable.Rows(J).Item("CodUnidad")
                    oleDBCmd.Parameters.Add("@Costo", OleDbType.Currency).Value = CajadbDatatable.Rows(J).Item("Costo")
                    oleDBCmd.Parameters.Add("@PrecioUnitario", OleDbType.Currency).Value = CajadbDatatable.Rows(J).Item("PrecioUnitario")
                    ' UCase lets lowercase codes match the cases below, and the Char variable
                    ' keeps only the first character of the stored code.
                    CodOperacion = UCase(CajadbDatatable.Rows(J).Item("CodOperacion"))
                    ' Units follow the code: "+" stores Cantidad, "-" stores minus Cantidad, and
                    ' "C" and "B" store 0. With Cantidad 3, "-" gives -3. Any other code leaves
                    ' regUnidadesv at its value from earlier in this call, which is 0 on the first
                    ' attempt.
                    Select Case CodOperacion
                        Case "+"
                            regUnidadesv = CajadbDatatable.Rows(J).Item("Cantidad")
                        Case "C"
                            regUnidadesv = 0
                        Case "-"
                            regUnidadesv = -CajadbDatatable.Rows(J).Item("Cantidad")
                        Case "B"
                            regUnidadesv = 0
                    End Select
                    ' Price sign: "+" and "C" keep PrecioVenta positive, while "-" and "B" negate
                    ' it, so PrecioVenta 150 under "B" is stored as -150 with 0 units. Any other
                    ' code leaves the shared field RegPrecioTotalVentas holding whatever it held
                    ' before.
                    Select Case CodOperacion
                        Case "+", "C"
                            RegPrecioTotalVentas = CajadbDatatable.Rows(J).Item("PrecioVenta")
                        Case "-", "B"
                            RegPrecioTotalVentas = -CajadbDatatable.Rows(J).Item("PrecioVenta")
                    End Select
                    oleDBCmd.Parameters.Add("@Unidades", OleDbType.Single).Value = regUnidadesv
                    oleDBCmd.Parameters.Add("@PrecioVenta", OleDbType.Currency).Value = RegPrecioTotalVentas
                    oleDBCmd.Parameters.Add("@TipoFactura", OleDbType.WChar, 20).Value = TipoDocImpreso
                    oleDBCmd.Parameters.Add("@CodOperacion", OleDbType.WChar, 1).Value = CajadbDatatable.Rows(J).Item("CodOperacion")
                    oleDBCmd.Parameters.Add("@TasaIVA", OleDbType.Single).Value = CajadbDatatable.Rows(J).Item("IVA")
                    ' Val reads the leading numeric part of the text, so "12ab" gives 12 and empty
                    ' text gives 0. The SmallInt column takes values from -32768 to 32767.
                    oleDBCmd.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = Val(NroCodVendedor)
                    oleDBCmd.Parameters.Add("@CodCliente", OleDbType.SmallInt).Value = Val(CodigoCliente.Text)
                    oleDBCmd.Parameters.Add("@NroOrden", OleDbType.SmallInt).Value = CajadbDatatable.Rows(J).Item("NroOrden")
                    oleDBCmd.Parameters.Add("@NroVenta", OleDbType.Integer).Value = CajadbDatatable.Rows(J).Item("NroVenta")
                    oleDBCmd.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = CajadbDatatable.Rows(J).Item("NroCaja")

                    ' Nineteen placeholders, matching the nineteen parameters added above in the
                    ' same order.
                    oleDBCmd.CommandText = "INSERT INTO Historico (Fecha, CodBarras, CodSeccion, Descripcion, Porcentaje, Stock, CodUnidad, Costo, PrecioUnitario, Unidades," & _
                                           " PrecioVenta, TipoFactura, CodOperacion, TasaIVA, CodVendedor, CodCliente,  NroOrden, NroVenta, NroCaja)" & _
                                           " VALUES ( ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,?)"
                Else
                    ' This branch adds only fourteen parameters. RegPrecioTotalVentas is still
                    ' computed below and updates the shared field, even though it is not inserted
                    ' here.
                    oleDBCmd.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                    oleDBCmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = CajadbDatatable.Rows(J).Item("CodBarras")
                    oleDBCmd.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = CajadbDatatable.Rows(J).Item("CodSeccion")
                    oleDBCmd.Parameters.Add("@Descripcion", OleDbType.WChar, 100).Value = CajadbDatatable.Rows(J).Item("Descripcion")
                    oleDBCmd.Parameters.Add("@Porcentaje", OleDbType.Single).Value = CajadbDatatable.Rows(J).Item("Porcentaje")
                    oleDBCmd.Parameters.Add("@Stock", OleDbType.Single).Value = CajadbDatatable.Rows(J).Item("Stock")
                    oleDBCmd.Parameters.Add("@CodUnidad", OleDbType.SmallInt).Value = CajadbDatatable.Rows(J).Item("CodUnidad")
                    CodOperacion = UCase(CajadbDatatable.Rows(J).Item("CodOperacion"))
                    Select Case CodOperacion
                        Case "+"
                            regUnidadesv = CajadbDatatable.Rows(J).Item("Cantidad")
                        Case "C"
                            regUnidadesv = 0
                        Case "-"
                            regUnidadesv = -CajadbDatatable.Rows(J).Item("Cantidad")
                        Case "B"
                            regUnidadesv = 0
                    End Select
                    Select Case CodOperacion
                        Case "+", "C"
                            RegPrecioTotalVentas = CajadbDatatable.Rows(J).Item("PrecioVenta")
                        Case "-", "B"
                            RegPrecioTotalVentas = -CajadbDatatable.Rows(J).Item("PrecioVenta")
                    End Select
                    oleDBCmd.Parameters.Add("@Unidades", OleDbType.Single).Value = regUnidadesv
                    oleDBCmd.Parameters.Add("@TipoFactura", OleDbType.WChar, 20).Value = TipoDocImpreso
                    oleDBCmd.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = Val(NroCodVendedor)
                    oleDBCmd.Parameters.Add("@CodCliente", OleDbType.SmallInt).Value = Val(CodigoCliente.Text)
                    oleDBCmd.Parameters.Add("@NroOrden", OleDbType.SmallInt).Value = CajadbDatatable.Rows(J).Item("NroOrden")
                    oleDBCmd.Parameters.Add("@NroVenta", OleDbType.Integer).Value = CajadbDatatable.Rows(J).Item("NroVenta")
                    oleDBCmd.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = CajadbDatatable.Rows(J).Item("NroCaja")

                    ' Fourteen placeholders, matching the reduced parameter list of this branch
                    ' one to one and in order.
                    oleDBCmd.CommandText = "INSERT INTO Historico (Fecha, CodBarras, CodSeccion, Descripcion, Porcentaje, Stock, CodUnidad, Unidades," & _
                                           " TipoFactura, CodVendedor, CodCliente,  NroOrden, NroVenta, NroCaja)" & _
                                           " VALUES ( ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                End If
                ' The connection is attached only after the command is built, so it must already
                ' be open when ExecuteNonQuery runs.
                oleDBCmd.Connection = dbConnection
                ' DoEvents processes pending window messages, so other form events can run between
                ' building the command and executing it.
                Application.DoEvents()
                oleDBCmd.ExecuteNonQuery()
                Registrado = True
            Catch ex As Exception
                ' The raw provider message is shown first, and then a separate prompt asks whether
                ' to retry the same row.
                MsgBox(ex.Message)
                Registrado = False
                RespuestaMsg = MsgBox("Error al guardar Historico de Ventas de Articulos, ¿Reintentar?", MsgBoxStyle.YesNo)
                If RespuestaMsg = MsgBoxResult.No Then Exit Do
            End Try
        Loop Until Registrado
    End Sub
    ''' <summary>
    ''' Same insert as the sale version, but it reads row J of HistoricodbDatatable, takes
    ''' quantities from its Unidades column and takes NroVenta and NroCaja from form fields. It
    ''' always writes all nineteen columns, with no Tpago check.
    ''' </summary>
    Sub GuaradarHistoricoDeVentasDeArticulosCotizacion(ByVal J As Integer, ByVal FechaRegistro As Date)
        Dim CodOperacion As Char
        Dim oleDBCmd As OleDbCommand
        Dim regUnidadesv As Single
        Dim Registrado As Boolean

        Dim RespuestaMsg As MsgBoxResult

        Do
            Try
                oleDBCmd = New OleDb.OleDbCommand
                Application.DoEvents()
                oleDBCmd.CommandType = CommandType.Text
                Dim Table As DataTable
                ' The local alias only shortens the row lookups. Clearing it later leaves the
                ' form's table unchanged.
                Table = Me.HistoricodbDatatable
                oleDBCmd.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaRegistro
                oleDBCmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = Table.Rows(J).Item("CodBarras")
                oleDBCmd.Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = Table.Rows(J).Item("CodSeccion")
                oleDBCmd.Parameters.Add("@Descripcion", OleDbType.WChar, 100).Value = Table.Rows(J).Item("Descripcion")
                oleDBCmd.Parameters.Add("@Porcentaje", OleDbType.Single).Value = Table.Rows(J).Item("Porcentaje")
                oleDBCmd.Parameters.Add("@Stock", OleDbType.Single).Value = Table.Rows(J).Item("Stock")
                oleDBCmd.Parameters.Add("@CodUnidad", OleDbType.SmallInt).Value = Table.Rows(J).Item("CodUnidad")
                oleDBCmd.Parameters.Add("@Costo", OleDbType.Currency).Value = Table.Rows(J).Item("Costo")
                oleDBCmd.Parameters.Add("@PrecioUnitario", OleDbType.Currency).Value = Table.Rows(J).Item("PrecioUnitario")

                CodOperacion = UCase(Table.Rows(J).Item("CodOperacion"))
                ' The sign rules match the sale version: with Unidades 2, "+" stores 2, "-" stores
                ' -2, and "C" and "B" store 0.
                Select Case CodOperacion
                    Case "+"
                        regUnidadesv = Table.Rows(J).Item("Unidades")
                    Case "C"
                        regUnidadesv = 0
                    Case "-"
                        regUnidadesv = -Table.Rows(J).Item("Unidades")
                    Case "B"
                        regUnidadesv = 0
                End Select
                Select Case CodOperacion
                    Case "+", "C"
                        RegPrecioTotalVentas = Table.Rows(J).Item("PrecioVenta")
                    Case "-", "B"
                        RegPrecioTotalVentas = -Table.Rows(J).Item("PrecioVenta")
                End Select
                oleDBCmd.Parameters.Add("@Unidades", OleDbType.Single).Value = regUnidadesv
                oleDBCmd.Parameters.Add("@PrecioVenta", OleDbType.Currency).Value = RegPrecioTotalVentas
                oleDBCmd.Parameters.Add("@TipoFactura", OleDbType.WChar, 20).Value = TipoDocImpreso
                oleDBCmd.Parameters.Add("@CodOperacion", OleDbType.WChar, 1).Value = Table.Rows(J).Item("CodOperacion")
                oleDBCmd.Parameters.Add("@TasaIVA", OleDbType.Single).Value = Table.Rows(J).Item("IVA")
                oleDBCmd.Parameters.Add("@CodVendedor", OleDbType.SmallInt).Value = Val(NroCodVendedor)
                oleDBCmd.Parameters.Add("@CodCliente", OleDbType.SmallInt).Value = Val(CodigoCliente.Text)
                oleDBCmd.Parameters.Add("@NroOrden", OleDbType.SmallInt).Value = Table.Rows(J).Item("NroOrden")
                ' Unlike the sale version, these two numbers come from the form's current NroVenta
                ' and NroCaja, not from the row, so every line saved in one pass shares them.
                oleDBCmd.Parameters.Add("@NroVenta", OleDbType.Integer).Value = NroVenta
                oleDBCmd.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = NroCaja
                Table = Nothing

                oleDBCmd.CommandText = "INSERT INTO Historico (Fecha, CodBarras, CodSeccion, Descripcion, Porcentaje, Stock, CodUnidad, Costo, PrecioUnitario, Unidades," & _
                                           " PrecioVenta, TipoFactura, CodOperacion, TasaIVA, CodVendedor, CodCliente,  NroOrden, NroVenta, NroCaja)" & _
                                           " VALUES ( ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,?)"
                oleDBCmd.Connection = dbConnection
                Application.DoEvents()
                oleDBCmd.ExecuteNonQuery()
                Registrado = True
            Catch ex As Exception
                MsgBox(ex.Message)
                Registrado = False
                RespuestaMsg = MsgBox("Error al guardar Historico de Ventas de Articulos Cotizacion ¿Reintentar?", MsgBoxStyle.YesNo)
                If RespuestaMsg = MsgBoxResult.No Then Exit Do
            End Try
        Loop Until Registrado
    End Sub
    ''' <summary>
    ''' Subtracts row j's Cantidad from the matching article's stock, but only when ActualizarStock
    ''' is checked on CajaVentas. The amount is subtracted whatever the row's operation code is.
    ''' </summary>
    Sub GuardarStockDeArticulos(ByVal j As Integer, ByVal Digitos As Integer)
        Dim cb As String
        Dim sql As String
        Dim oleDBRead As OleDbDataReader
        Dim oleDbComand2 As OleDbCommand
        Dim oleDBCmd As OleDbCommand
        Dim regStock As Single
        Dim Registrado As Boolean

        Dim RespuestaMsg As MsgBoxResult


        ' The same query text serves every attempt. The code uses only the first returned row.
        sql = "Select * from Articulos where codbarras=? order by codbarras"

        Do
            Try
                ' When the box is unchecked, nothing touches the database and Registrado becomes
                ' True at once, so the loop ends after one pass.
                If CajaVentas.ActualizarStock.Checked = True Then
                    oleDbComand2 = New OleDb.OleDbCommand(sql, dbConnection)
                    oleDBCmd = New OleDb.OleDbCommand
                    Application.DoEvents()
                    oleDBCmd.CommandType = CommandType.Text
                    ' Trim turns the integer Digitos into text, for example 20 into "20". A code
                    ' such as "2012345000123" starts with "20" and has at least 7 characters, so
                    ' the lookup uses "2012345". Any other code is used whole.
                    If CajadbDatatable.Rows(j).Item("CodBarras").StartsWith(Trim(Digitos)) And CajadbDatatable.Rows(j).Item("CodBarras").Length >= 7 Then
                        cb = CajadbDatatable.Rows(j).Item("CodBarras").Substring(0, 7)
                    Else
                        cb = CajadbDatatable.Rows(j).Item("CodBarras")
                    End If
                    oleDbComand2.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = cb
                    ' The reader runs on the shared connection and is closed right after reading
                    ' Stock, before the UPDATE runs on that same connection.
                    oleDBRead = oleDbComand2.ExecuteReader
                    oleDBRead.Read()
                    regStock = oleDBRead("Stock")
                    oleDBRead.Close()
                    oleDBCmd.CommandText = "UPDATE Articulos SET Stock=? WHERE CodBarras =? "
                    oleDBCmd.Parameters.Clear()
                    ' The new stock is the stored value minus the sold quantity. For example,
                    ' stock 10 and Cantidad 2.5 give 7.5, and a negative Cantidad raises the
                    ' stock.
                    oleDBCmd.Parameters.Add("@Stock", OleDbType.Single).Value = regStock - CajadbDatatable.Rows(j).Item("Cantidad")
                    oleDBCmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = cb
                    oleDBCmd.Connection = dbConnection
                    oleDBCmd.ExecuteNonQuery()
                    Application.DoEvents()
                End If
                ' Reached both after a successful update and when stock updating is switched off.
                Registrado = True
            Catch ex As Exception
                MsgBox(ex.Message)
                Registrado = False
                ' Closing a reader left open by a failed pass means the next attempt does not
                ' start with it still open on the shared connection.
                If oleDBRead IsNot Nothing AndAlso Not oleDBRead.IsClosed Then oleDBRead.Close()
                RespuestaMsg = MsgBox("Error al guardar Stock de Articulos, ¿Reintentar?", MsgBoxStyle.YesNo)
                If RespuestaMsg = MsgBoxResult.No Then Exit Do
            End Try
        Loop Until Registrado
    End Sub
    ''' <summary>
    ''' Same stock update as GuardarStockDeArticulos, but it reads row j of HistoricodbDatatable and
    ''' subtracts its Unidades column instead of Cantidad.
    ''' </summary>
    Sub GuardarStockDeArticulosCotizacion(ByVal j As Integer, ByVal Digitos As Integer)
        Dim cb As String
        Dim sql As String
        Dim oleDBRead As OleDbDataReader
        Dim oleDbComand2 As OleDbCommand
        Dim oleDBCmd As OleDbCommand
        Dim regStock As Single
        Dim Registrado As Boolean

        Dim RespuestaMsg As MsgBoxResult


        sql = "Select * from Articulos where codbarras=? order by codbarras"

        Do
            Try
                If CajaVentas.ActualizarStock.Checked = True Then
                    oleDbComand2 = New OleDb.OleDbCommand(sql, dbConnection)
                    oleDBCmd = New OleDb.OleDbCommand
                    Application.DoEvents()
                    oleDBCmd.CommandType = CommandType.Text
                    ' The 7-character prefix rule matches the sale version, applied here to the
                    ' historico row's CodBarras.
                    If HistoricodbDatatable.Rows(j).Item("CodBarras").StartsWith(Trim(Digitos)) And HistoricodbDatatable.Rows(j).Item("CodBarras").Length >= 7 Then
                        cb = HistoricodbDatatable.Rows(j).Item("CodBarras").Substring(0, 7)
                    Else
                        cb = HistoricodbDatatable.Rows(j).Item("CodBarras")
                    End If
                    oleDbComand2.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = cb
                    oleDBRead = oleDbComand2.ExecuteReader
                    oleDBRead.Read()
                    regStock = oleDBRead("Stock")
                    oleDBRead.Close()
                    oleDBCmd.CommandText = "UPDATE Articulos SET Stock=? WHERE CodBarras =? "
                    oleDBCmd.Parameters.Clear()
                    ' Unidades here is the row's stored value, not the signed value computed by
                    ' the insert routine.
                    oleDBCmd.Parameters.Add("@Stock", OleDbType.Single).Value = regStock - HistoricodbDatatable.Rows(j).Item("Unidades")
                    oleDBCmd.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = cb
                    oleDBCmd.Connection = dbConnection
                    oleDBCmd.ExecuteNonQuery()
                    Application.DoEvents()
                End If
                Registrado = True
            Catch ex As Exception
                MsgBox(ex.Message)
                Registrado = False
                If oleDBRead IsNot Nothing AndAlso Not oleDBRead.IsClosed Then oleDBRead.Close()
                RespuestaMsg = MsgBox("Error al guardar Stock de Articulos Cotizacion, ¿Reintentar?", MsgBoxStyle.YesNo)
                If RespuestaMsg = MsgBoxResult.No Then Exit Do
            End Try
        Loop Until Registrado
    End Sub
    ''' <summary>
    ''' Only Enter (code 13) triggers a client load. Other keys fall through and are typed normally.
    ''' </summary>
    Private Sub CodigoCliente_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CodigoCliente.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))

        Select Case keyAscii
            Case 13
                CargarCliente()
        End Select
    End Sub

    ''' <summary>
    ''' Returns early when the button is disabled, so nothing runs even if the handler is called
    ''' directly.
    ''' </summary>
    Private Sub ElejirCliente_Click(sender As System.Object, e As System.EventArgs) Handles ElejirCliente.Click
        If ElejirCliente.Enabled = False Then Exit Sub
        ' Sel is set before the modal ItemSel dialog opens and reset to 0 after it closes and is
        ' disposed.
        Sel = 4
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        Sel = 0
        ' The code is copied only when Salida is set after the dialog closes. Setting the Text
        ' fires CodigoCliente_TextChanged, which validates it before CargarCliente runs.
        If Salida Then
            CodigoCliente.Text = NroItem
            CargarCliente()
        End If
    End Sub

    ''' <summary>
    ''' Each edit of the client code runs the textbox through vali.ValidaEn and stores the outcome
    ''' in the shared Res field.
    ''' </summary>
    Private Sub CodigoCliente_TextChanged(sender As System.Object, e As System.EventArgs) Handles CodigoCliente.TextChanged
        Dim f As Validar = vali
        Res = f.ValidaEn(CodigoCliente)
    End Sub
End Class
