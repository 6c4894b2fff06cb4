' Point-of-sale form logic for the price, quantity and percentage entry boxes, the keyboard
' shortcuts, and the persisted till options. Text-changed handlers on the percentage, unit-price
' and quantity boxes keep the computed sale price (quantity × unit price × percent / 100) in the
' form-level Reg* fields and in BuffPrecio. Enter in each box moves focus along the entry chain
' until BuffPrecio hands off to CargarVenta. Teclas maps key codes to the same handlers the
' buttons use. Iniciar resets the entry buffer after a save or on Esc. The print-ticket and
' update-stock check boxes write their state to the ConfiguracionCaja row for NroCaja, retrying on
' failure.
Partial Friend Class CajaVentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the line price whenever the percentage changes. For example, quantity 2, unit
    ''' price 10 and percent 150 give RegPorcentaje 1.5 and RegPrecioVenta 2 × 10 × 150 / 100 = 30,
    ''' formatted with the "N" pattern built from D. An emptied box is refilled with 100, so
    ''' clearing it falls back to full price.
    ''' </summary>
    Private Sub Porcentaje_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Porcentaje.TextChanged
        Dim Cancel As Boolean = vali.ValidaDbPos(Porcentaje)
        If Porcentaje.Text = "" Then Porcentaje.Text = "100"
        ' The calculation is skipped while the percent box holds only a minus sign or either price
        ' input is empty.
        If Porcentaje.Text <> "" And Porcentaje.Text <> "-" And BuffPrecioUnidad.Text <> "" And BuffCantidad.Text <> "" Then
            RegPorcentaje = Porcentaje.Text / 100
            RegPrecioVenta = Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100, "N" & D)
        End If
    End Sub
    Private Sub Porcentaje_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Porcentaje.Enter
        Porcentaje.SelectAll()
    End Sub
    ''' <summary>
    ''' Enter sends focus back to the barcode box. The key is written back unchanged and is
    ''' suppressed only when its code is 0.
    ''' </summary>
    Private Sub Porcentaje_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Porcentaje.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            CodigoBarras.Focus()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The validation result goes into the shared Res field. Nothing else happens here.
    ''' </summary>
    Private Sub BuffStock_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffStock.TextChanged
        Res = vali.ValidaDb(BuffStock)
    End Sub

    ''' <summary>
    ''' Each unit-price edit defaults the quantity to 1 when it is empty and stores RegCantidad. It
    ''' then rebuilds RegPrecioVenta and mirrors it into BuffPrecio. For example, 3 × 2.50 × 100 /
    ''' 100 gives 7.50.
    ''' </summary>
    Private Sub BuffPrecioUnidad_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffPrecioUnidad.TextChanged
        Dim Cancel As Boolean = vali.ValidaDbPesos(BuffPrecioUnidad)
        If BuffCantidad.Text = "" Then BuffCantidad.Text = "1"
        If BuffCantidad.Text <> "" And BuffCantidad.Text <> "-" Then
            RegCantidad = BuffCantidad.Text
            If BuffPrecioUnidad.Text <> "" And BuffPrecioUnidad.Text <> "-" Then
                RegPrecioVenta = Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100, "N" & D)
                BuffPrecio.Text = Format(RegPrecioVenta, "N" & D)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects the whole text so that typing replaces the old price instead of appending to it.
    ''' </summary>
    Private Sub BuffPrecioUnidad_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffPrecioUnidad.Enter
        BuffPrecioUnidad.SelectionStart = 0
        BuffPrecioUnidad.SelectionLength = Len(BuffPrecioUnidad.Text)
    End Sub
    ''' <summary>
    ''' KeyDown runs before KeyPress, so both checks here happen before KeyPress stores the price
    ''' and moves focus.
    ''' </summary>
    Private Sub BuffPrecioUnidad_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles BuffPrecioUnidad.KeyDown
        ' Shows a warning when the text from position Divisa().Length onward is longer than 8
        ' characters. Entry is not blocked.
        If eventArgs.KeyCode = Keys.Enter And Mid(BuffPrecioUnidad.Text, Divisa().Length).Length > 8 Then
            MsgBox("Posible Error en Precios")
        End If
        If eventArgs.KeyCode = Keys.Enter And BuffPrecioUnidad.Text <> "" Then
            ' A price that parses to zero is rejected with a message and focus is pulled back to
            ' this box.
            If CDbl(BuffPrecioUnidad.Text) = 0 Then
                MsgBox("¡El Precio no puede ser cero!")
                BuffPrecioUnidad.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter on a non-empty unit price stores RegPrecioUnitario and revalidates the box. Focus
    ''' always moves on to the quantity box.
    ''' </summary>
    Private Sub BuffPrecioUnidad_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles BuffPrecioUnidad.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 And BuffPrecioUnidad.Text <> "" Then
            RegPrecioUnitario = BuffPrecioUnidad.Text
            Dim Cancel As Boolean = vali.ValidaDbPesos(BuffPrecioUnidad)
            ' Only in Modo is the line total recalculated here, into both BuffPrecio and
            ' RegPrecioVenta, from the current quantity and percentage.
            If Modo = True And BuffPrecioUnidad.Text <> "" And BuffCantidad.Text <> "" Then
                BuffPrecio.Text = Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100, "N" & D)
                RegPrecioVenta = Format(CDbl(BuffCantidad.Text) * CDbl(BuffPrecioUnidad.Text) * CDbl(Porcentaje.Text) / 100, "N" & D)
                BuffCantidad.Focus()
            Else
                BuffCantidad.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The validation result is kept in Res, like the other buffer boxes.
    ''' </summary>
    Private Sub BuffPrecio_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffPrecio.TextChanged
        Res = vali.ValidaDbPesos(BuffPrecio)
    End Sub
    ''' <summary>
    ''' Selects the whole price so that a typed value overwrites it.
    ''' </summary>
    Private Sub BuffPrecio_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffPrecio.Enter
        BuffPrecio.SelectionStart = 0
        BuffPrecio.SelectionLength = Len(BuffPrecio.Text)
    End Sub
    ''' <summary>
    ''' Enter commits the line through CargarVenta. In Modo, a non-empty typed price replaces the
    ''' computed RegPrecioVenta, so the operator can override the total.
    ''' </summary>
    Private Sub BuffPrecio_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles BuffPrecio.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Modo = True And BuffPrecio.Text <> "" Then
                RegPrecioVenta = BuffPrecio.Text
            End If
            ' Modo is cleared before CargarVenta runs, so the next item does not start in this
            ' price-override mode.
            Modo = False
            CargarVenta()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Dispatches one key code plus a Control flag to form actions. Codes follow the Windows Forms
    ''' Keys values: 112–123 are F1–F12, 106/107/109/111 are numpad *, +, − and /, and 53–90 are the
    ''' digit and letter keys. Several checks can match in one call because they are separate If
    ''' statements. Any exception is caught and shown in a message box.
    ''' </summary>
    Public Sub Teclas(ByRef KeyCodes As Integer, ByRef Control As Boolean)
        Try

            ' F9 saves the sale, F5 deletes a line, F6 cancels the sale, F7 changes a line's
            ' quantity, and F8 opens the articles button handler. All of these call the button
            ' click handlers directly.
            If KeyCodes = 120 Then JRBtnNet9_Click(JRBtnNet9, New System.EventArgs()) 'F9 GUARDAR EVENTA
            If KeyCodes = 116 Then JRBtnNet8_Click(JRBtnNet8, New System.EventArgs()) 'F5 ELIMINAR VENTA
            If KeyCodes = 117 Then JRBtnNet7_Click(JRBtnNet7, New System.EventArgs()) 'F6 CANCELAR LA VENTA
            If KeyCodes = 118 Then JrBtnNet18_Click(JrBtnNet18, New System.EventArgs()) 'F7 CAMBIAR CANTIDAD
            If KeyCodes = 119 Then BotArticulos_Click(BotArticulos, New System.EventArgs()) 'F8

            ' Ctrl with numpad /, the 7 key or the 5 key jumps to the percentage box.
            If (KeyCodes = 111 And Control = True) Or (KeyCodes = 55 And Control = True) Or (KeyCodes = 53 And Control = True) Then Porcentaje.Focus()

            ' Ctrl+L moves into the grid and paints the selection red, so the operator can see
            ' which line F5 or F7 will act on.
            If KeyCodes = 76 And Control = True Then
                DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
                DataGrid1.Focus()
            End If
            If KeyCodes = 80 And Control = True Then
                BuffPrecioUnidad.Focus()
            End If
            ' Ctrl+K or numpad * jumps to the quantity box. Ctrl+N first clears the buffer through
            ' Iniciar.
            If (KeyCodes = 75 And Control = True) Or KeyCodes = 106 Then BuffCantidad.Focus()
            If KeyCodes = 78 And Control = True Then
                Iniciar()
                BuffCantidad.Focus()
            End If
            ' With Control held, +, −, B and C set the operation combo. The first character of the
            ' combo text becomes the operation code below.
            Select Case KeyCodes
                Case 107 'Para Asignar Suma Ítem 107 
                    If Control = True Then
                        CodigoOperacion.Text = "+ SUMA ÍTEM"
                    End If
                Case 109  'Para Asignar Cancela Ítem 109
                    If Control = True Then
                        CodigoOperacion.Text = "- CANCELA ÍTEM"
                    End If
                Case 66 'Para Asignar Bonificación 66
                    If Control = True Then
                        CodigoOperacion.Text = "B BONIFICACIÓN"
                    End If
                Case 67 'Para Asignar Cancela Bonificación 67
                    If Control = True Then
                        CodigoOperacion.Text = "C CANCELA BONIFICACIÓN"
                    End If
            End Select
            ' Runs on every key, after any change above. For example, "+ SUMA ÍTEM" gives "+" and
            ' "B BONIFICACIÓN" gives "B". If no item is selected, this throws and the catch shows
            ' the message.
            RegCodOperacion = UCase(CodigoOperacion.SelectedItem.ToString.Substring(0, 1))
            ' Esc clears the entry buffer.
            If KeyCodes = 27 Then
                Iniciar()
            End If
            If KeyCodes = 123 Then Me.Close() 'Para cerrar en esta pantalla F12
            ' F1 flips the print-ticket box. Its CheckedChanged handler then saves the new state
            ' to the database.
            If KeyCodes = 112 Then    'Activa y Desactiva Imprimir Comprobante F1 
                If ImprimirComprobante.Checked = True Then
                    ImprimirComprobante.Checked = False
                Else
                    ImprimirComprobante.Checked = True
                End If
            End If
            ' F2 flips the PararEnPrecios check box.
            If KeyCodes = 113 Then
                If PararEnPrecios.Checked = True Then
                    PararEnPrecios.Checked = False
                Else
                    PararEnPrecios.Checked = True
                End If
            End If

            ' F10 closes the form through its button handler and F11 opens the seller selection.
            If KeyCodes = 121 Then JrBtnNet2_Click(JrBtnNet2, New System.EventArgs()) 'F10 cerrar
            If KeyCodes = 122 Then Vendedores_Click(Vendedores, New System.EventArgs()) 'F11 VENDEDOR
            ' Ctrl+Z shows the article picture in the Zoom dialog. The dialog is disposed after it
            ' closes, so each use gets a fresh instance. Ctrl+D focuses the dollar box.
            If KeyCodes = 90 And Control = True Then
                Zoom.Image1.Image = ImagenPic.Image
                Zoom.ShowDialog()
                Zoom.Dispose()
            End If
            If KeyCodes = 68 And Control = True Then USADolar.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

   
    ''' <summary>
    ''' Returns the entry buffer to its start state: all article fields are blank, the percentage is
    ''' 100, the quantity is 1 and the operation is "+ SUMA ÍTEM". Setting Porcentaje.Text fires its
    ''' TextChanged handler. CargarCliente runs after the client code is cleared.
    ''' </summary>
    Public Sub Iniciar() 'Limpia el rastro
        CodigoBarras.Text = ""
        BuffArticulo.Text = ""
        BuffStock.Text = ""
        BuffPrecioUnidad.Text = ""
        BuffPrecio.Text = ""
        BuffUnidad.Text = ""
        BuffContenido.Text = ""
        BuffCodigo.Text = ""
        ImagenPic.Image = Nothing
        Porcentaje.Text = 100
        RegCantidad = 1
        BuffCantidad.Text = RegCantidad
        CodigoOperacion.Text = "+ SUMA ÍTEM"
        JrBtnNet16.Texto = ""
        CodigoCliente.Text = ""
        CargarCliente()
        ' Focus ends on the barcode box so that the next scan starts a new item.
        CodigoBarras.Focus()

    End Sub
    ''' <summary>
    ''' After reporting a grid error, sends the ^Z keystroke sequence to the focused control through
    ''' SendKeys.
    ''' </summary>
    Private Sub DataGrid1_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid1.DataError
        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")
    End Sub
    ''' <summary>
    ''' The red selection while the grid has focus marks the line that delete and change actions
    ''' will hit. LostFocus restores the system highlight color.
    ''' </summary>
    Private Sub DataGrid1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.GotFocus
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
    End Sub
    Private Sub DataGrid1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.LostFocus
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
    End Sub

    ''' <summary>
    ''' Iniciar runs after GuardarVenta whether or not the sale was actually paid or saved.
    ''' </summary>
    Private Sub JRBtnNet9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JRBtnNet9.Click 'Guardar Venta
        GuardarVenta()
        Iniciar()
    End Sub
    Private Sub JRBtnNet8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JRBtnNet8.Click 'Borrar del Grid( Ventas)
        EliminarVentas()
    End Sub
    Private Sub JRBtnNet7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JRBtnNet7.Click 'Cancelar Venta
        CancelarVenta()
    End Sub
    ''' <summary>
    ''' Runs after the form is first displayed. It sets up the grid, resets the running total, and
    ''' recomputes it from the loaded rows through Sumar.
    ''' </summary>
    Private Sub CajaVentas_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ConfigGrid()
            RegPrecioTotalVentas = 0
            Sumar()
            ' Selecting the first cell of the last row lets F5 and F7 act on the most recent item
            ' without moving through the list.
            If DataGrid1.RowCount > 0 Then
                DataGrid1.ClearSelection()
                DataGrid1.Rows(DataGrid1.RowCount - 1).Cells(0).Selected = True
            End If
            CodigoBarras.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saving needs at least one row in CajadbDataTable. Pagado is cleared before the payment
    ''' dialog opens, so only a dialog that sets it True lets the sale number advance.
    ''' </summary>
    Public Sub GuardarVenta()
        Try
            If CajadbDataTable.Rows.Count = 0 Then
                MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
                Exit Sub
            End If
            Pagado = False
            PagoVentas.ShowDialog()
            PagoVentas.Dispose()
            DoEvents()
            If Pagado = True Then
                CambiarCursor()
                ' The next sale number is computed, stored, and shown padded to six digits (42
                ' gives "Venta Nº 000042") before the current lines are cleared.
                NroVenta = CalcularUltimoNumeroDeVenta(NroVenta)
                GuardarNroVenta(NroVenta)
                NumeroVenta.Texto = "Venta Nº " & Format(NroVenta, "000000")
                BorrarVentas()
                MOk()
            End If
            ' Restores the print box from ImprimeTicket. When the value differs, this fires
            ' CheckedChanged and writes it back to the database.
            ImprimirComprobante.Checked = ImprimeTicket
            CodigoBarras.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the print-ticket flag for this till. It reloads ConfiguracionCaja, finds the NroCaja
    ''' row by primary key, then inserts a new row or updates the existing one, and reloads again. A
    ''' first failure is retried silently. From the second failure on, the user is asked whether to
    ''' retry, and No leaves the loop with the flag unsaved.
    ''' </summary>
    Private Sub ImprimirComprobante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirComprobante.CheckedChanged
        Dim cont As Integer
        Dim Salir As Boolean = False
        Dim result As MsgBoxResult

        cont = 0
        Do
            Try
                cont = cont + 1
                If ImprimirComprobante.Checked = True Then
                    ImprimeTicket = True
                Else
                    ImprimeTicket = False
                End If
                ConfiguracionCajadbDataTable.Clear()
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                ' Find works only after a primary key is set, so NroCaja is set as the key on
                ' every reload.
                Dim PrimaryKeyColumns(1) As DataColumn
                PrimaryKeyColumns(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = PrimaryKeyColumns
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                DoEvents()
                If IsNothing(ConfiguracionCajadbDataRow) Then
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    ' OleDb binds ? placeholders by position, not by name, so parameters must be
                    ' added in placeholder order. That is why NroCaja comes first here but last in
                    ' the UPDATE.
                    cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ImprimeTicket) VALUES (?,?)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    cmd.Parameters.Add("@ImprimeTicket", OleDb.OleDbType.Boolean).Value = ImprimeTicket
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Else
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "UPDATE ConfiguracionCaja SET ImprimeTicket=? where NroCaja=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@ImprimeTicket", OleDb.OleDbType.Boolean).Value = ImprimeTicket
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                End If
                DoEvents()
                Salir = True
            Catch ex As Exception
                Salir = False
                ' Closing the connection in the catch keeps the next attempt's Open from failing
                ' on an already open connection.
                dbConnection.Close()
                If cont >= 2 Then
                    MsgBox(ex.Message)
                    result = MsgBox("Error al Guardar opcion de Imprimir Ticket, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If result = MsgBoxResult.No Then
                        Exit Do
                    End If
                End If
            End Try
        Loop Until Salir = True
        CodigoBarras.Focus()
    End Sub
    ''' <summary>
    ''' Does the same insert-or-update-with-retry sequence as the print-ticket handler, but for the
    ''' ActualizarStock column. Unlike that handler, it does not return focus to the barcode box.
    ''' </summary>
    Private Sub ActualizarStock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualizarStock.CheckedChanged
        Dim cont As Integer
        Dim Salir As Boolean = False
        Dim result As MsgBoxResult

        cont = 0
        Do
            Try
                cont = cont + 1
                If ActualizarStock.Checked = True Then
                    ActualizaStock = True
                Else
                    ActualizaStock = False
                End If
                ConfiguracionCajadbDataTable.Clear()
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Dim PrimaryKeyColumns(1) As DataColumn
                PrimaryKeyColumns(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = PrimaryKeyColumns
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With
                If IsNothing(ConfiguracionCajadbDataRow) Then
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ActualizarStock) VALUES (?,?)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    cmd.Parameters.Add("@ActualizaStock", OleDb.OleDbType.Boolean).Value = ActualizaStock
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                Else
                    ConfiguracionCajadbDataset.Clear()
                    cmd.CommandType = CommandType.Text
                    ' ActualizaStock is added before NroCaja to match the positional order of the
                    ' ? placeholders.
                    cmd.CommandText = "UPDATE ConfiguracionCaja SET ActualizarStock=? where NroCaja=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@ActualizaStock", OleDb.OleDbType.Boolean).Value = ActualizaStock
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ConfiguracionCajadbDataTable.Clear()
                    ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                End If
                DoEvents()
                Salir = True
            Catch ex As Exception
                Salir = False
                dbConnection.Close()
                If cont >= 2 Then
                    MsgBox(ex.Message)
                    result = MsgBox("Error al Guardar opcion de actualizar Stock, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If result = MsgBoxResult.No Then
                        Exit Do
                    End If
                End If
            End Try
        Loop Until Salir = True
    End Sub

    Private Sub JrBtnNet18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet18.Click
        ModificarVenta()
    End Sub
    ''' <summary>
    ''' Replaces the quantity of the selected grid line with the value in BuffCantidad, after the
    ''' user confirms. Cell 0 of the current row supplies the order number used in the WHERE clause
    ''' together with NroCaja.
    ''' </summary>
    Public Sub ModificarVenta()
        Dim Salida As MsgBoxResult
        Dim Cantidad As Decimal
        Dim Unitario As Decimal
        ' This local Porcentaje hides the percentage text box inside this method.
        Dim Porcentaje As Decimal
        Dim Total As Decimal
        Try
            If CajadbDataTable.Rows.Count = 0 Then
                MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
            Else
                Salida = MsgBox("¿Está seguro de cambiar la cantidad de la Venta seleccionada por " & BuffCantidad.Text & " ?", MsgBoxStyle.YesNo)
                If Salida = MsgBoxResult.Yes Then
                    NroItem = DataGrid1.CurrentRow.Cells(0).Value
                    Porcentaje = DataGrid1.CurrentRow.Cells("Porcentaje").Value
                    Unitario = DataGrid1.CurrentRow.Cells("PrecioUnitario").Value

                    Cantidad = BuffCantidad.Text
                    ' The grid's percentage is multiplied in as it is, so it is expected as a
                    ' factor, as stored through RegPorcentaje. For example, quantity 3, unit price
                    ' 5 and factor 1.2 give a total of 18.
                    Total = Cantidad * Unitario * Porcentaje
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = "UPDATE Caja SET Cantidad=? , PrecioVenta=? where NroCaja=? and NroOrden = ?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@Cantidad", OleDb.OleDbType.Single).Value = Cantidad
                    cmd.Parameters.Add("@PrecioVenta", OleDb.OleDbType.Currency).Value = Total
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.SmallInt).Value = NroCaja
                    cmd.Parameters.Add("@NroOrden", OleDb.OleDbType.SmallInt).Value = NroItem
                    cmd.Connection = dbConnection
                    dbConnection.Open()
                    cmd.ExecuteNonQuery()
                    dbConnection.Close()
                    ' After the update, the table is refilled and Sumar recomputes the total. The
                    ' quantity box then goes back to 1 for the next item.
                    CajadbDataTable.Clear()
                    CajadbAdapter.Fill(CajadbDataTable)
                    Sumar()
                    BuffCantidad.Text = "1"
                End If
            End If
            CodigoBarras.Focus()
        Catch ex As Exception
            ' The connection is closed on failure so that later commands can open it again.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Vendedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vendedores.Click
        Vendedor()
    End Sub

    ''' <summary>
    ''' Shows the keyboard usage help for the sales screen.
    ''' </summary>
    Private Sub JrBtnNet3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet3.Click
        MsgBox("- Para cambiar la cantidad antes de ingresar el artículo se debe posicionar en la casilla 'Cantidad' presionando las tecla 'N' (Nuevo Artículo, borra buffer) , '*' o 'K' (buffer vacio o 'Esc') luego ingresar el factor númerico y luego presioner 'Enter' para repetir el Artículo (buffer lleno) o  'Enter' para posicionar en la casilla de código (Buffer vacio) y luego ingresar el código seguido de 'Enter' (o con el lector de código), . - Para cambiar el porcentage es el mismo procedimiento pero en la casilla '%', presionando las teclas '/' o '%'. - Una vez que se ha cargado un artículo queda cargado el 'Buffer' de esta forma si queremos repetir el artículo solo tenemos que dar un 'Enter' y se puede cambiar antes la cantidad con '*' o 'k'. Tambien se pueden cambiar el Porcentage, el Precio/Unidad y el precio antes de dar 'Enter' con el Buffer cargado. - Otra forma de cambiar la cantidad es primero cambiar la casilla 'Cantidad' con 'k' o '*' luego posicionandonos en el listado con la tecla 'L' luego con las teclas arriba o abajo posicionarme en la linea a modificar (el listado esta posicionado en la última linea por defecto por lo que no es necesario selaccionar la linea si se trata del último ingreso) y luego presionar 'F7'. - Para borrar el 'Buffer' Presionar 'ESC'. - Para eliminar un Ítem: si es el últmo presionar 'F5', Para seleccionar otra linea presionar 'L' luego arriba o abajo y presionar 'F5'", MsgBoxStyle.Information, "Ayuda Ventas")
    End Sub
    ''' <summary>
    ''' A left click on the article picture opens the same Zoom dialog as Ctrl+Z.
    ''' </summary>
    Private Sub ImagenPic_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImagenPic.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Zoom.Image1.Image = ImagenPic.Image
            Zoom.ShowDialog()
            Zoom.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The F10 button closes the sales form.
    ''' </summary>
    Private Sub JrBtnNet2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet2.Click
        Me.Close()
    End Sub
End Class
