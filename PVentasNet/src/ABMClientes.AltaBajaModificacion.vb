' Adds, edits, deletes and records payments for rows of the Clientes table, and can print a
' receipt afterwards. CmdAdd_Click puts the form into edit state through the shared ABMSel and
' ModoEdicion values. CmdUpdate_Click then reads ABMSel to choose an INSERT (1), an UPDATE (2), or
' a payment row followed by a balance update (3). CmdRefresh_Click cancels back to browsing. Each
' database step opens the shared dbConnection, runs one command with positional "?" parameters and
' closes it, and every path ends by calling CargarCliente. Keys pressed in Buscar go through
' Teclas for shortcuts.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Drawing.Printing

Partial Friend Class ABMClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Proposes the next customer code and unlocks the fields for a new record. Buscar is emptied
    ''' before CargarCliente so the reload runs with no search text.
    ''' </summary>
    Private Sub CmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Dim Ultimo As Integer
        Buscar.Text = ""
        CargarCliente()
        Try
            ' With no rows yet, numbering starts at 1.
            If ClientesdbDatatable.Rows.Count = 0 Then
                TCodigo.Text = 1
            Else
                ' The last row's column 0 is taken as the highest code, so the table is assumed to
                ' be ordered by Codigo; if that row holds 41, TCodigo becomes 42.
                ClientesdbDataRow = ClientesdbDatatable.Rows(ClientesdbDatatable.Rows.Count - 1)
                With ClientesdbDataRow
                    Ultimo = .Item(0)
                End With
                TCodigo.Text = Ultimo + 1
            End If
            ' ABMSel 1 makes CmdUpdate_Click run the INSERT branch.
            ABMSel = 1
            ModoEdicion = True
            ' Only the save and cancel buttons stay visible, so the user must finish or cancel the
            ' add before starting another action.
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True

            ' TCodigo is left editable, so the user may override the proposed code before saving.
            TCodigo.ReadOnly = False
            Nombre.ReadOnly = False
            Domicilio.ReadOnly = False
            Localidad.ReadOnly = False
            Provincia.ReadOnly = False
            Telefono.ReadOnly = False
            CondIVA.ReadOnly = False
            NroIngBrutos.ReadOnly = False
            NroCuit.ReadOnly = False

            LimiteCredito.ReadOnly = False
            Saldo.ReadOnly = False
            DatosTitular.ReadOnly = False
            TipoDocumento.ReadOnly = False
            NroDocumento.ReadOnly = False
            Email.ReadOnly = False
            ListaPrecios.Enabled = True
            Observaciones.ReadOnly = False
            ' Command2 is disabled and Command1, Command3 and Command4 are enabled while editing;
            ' CmdRefresh_Click and CmdUpdate_Click set the reverse when leaving edit mode.
            Command2.Enabled = False
            Command1.Enabled = True
            Command3.Enabled = True
            Command4.Enabled = True
            CuentaCorriente.Enabled = True
            Mayorista.Enabled = True
            ' New customers default to current-account enabled and no price list selected
            ' (SelectedIndex -1).
            CuentaCorriente.Checked = True
            ListaPrecios.SelectedIndex = -1
            TCodigo.Focus()
            ' Buscar is locked during editing so typing there can't start a search while the
            ' fields hold unsaved data.
            Buscar.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the displayed customer by its code after a Yes/No confirmation, then reloads.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Dim Respuesta As MsgBoxResult
        Try
            ' An empty code means no customer is displayed, so there is nothing to delete.
            If TCodigo.Text = "" Then Exit Sub

            Respuesta = MsgBox("¿Esta Seguro de Eliminar el Registro Seleccionado?", MsgBoxStyle.YesNo)
            If Respuesta = MsgBoxResult.No Then Exit Sub

            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE Clientes.* from Clientes WHERE Codigo=?"

            ' The shared cmd still carries parameters from earlier commands, so they are cleared
            ' before binding the single "?" in the WHERE clause.
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = TCodigo.Text

            cmd.Connection = dbConnection
            ' The connection is opened only for this one statement and closed right after,
            ' matching the pattern of the other handlers.
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()

            CargarCliente()

        Catch ex As Exception
            ' Closing in the handler keeps the shared connection from staying open, because a
            ' later Open on an already open connection would fail.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the current add, edit or payment and returns the form to browse mode without saving.
    ''' </summary>
    Private Sub CmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        Try
            ModoEdicion = False
            ABMSel = 0
            ' Closed defensively in case an earlier step left it open; closing an already closed
            ' OleDb connection does nothing.
            dbConnection.Close()
            TCodigo.ReadOnly = True
            cmdPago.Visible = True
            cmdAdd.Visible = True
            cmdModif.Visible = True
            cmdDelete.Visible = True
            cmdClose.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            Pago.Visible = False
            Nota.Visible = False
            Borrar.Visible = False
            GroupBox14.Visible = False
            Label5.Visible = False
            Nombre.ReadOnly = True
            Domicilio.ReadOnly = True
            Localidad.ReadOnly = True
            Provincia.ReadOnly = True
            Telefono.ReadOnly = True
            CondIVA.ReadOnly = True
            NroIngBrutos.ReadOnly = True
            NroCuit.ReadOnly = True
            LimiteCredito.ReadOnly = True
            Saldo.ReadOnly = True
            DatosTitular.ReadOnly = True
            TipoDocumento.ReadOnly = True
            NroDocumento.ReadOnly = True
            Email.ReadOnly = True
            ListaPrecios.Enabled = False
            Observaciones.ReadOnly = True
            Buscar.ReadOnly = False
            Command2.Enabled = True
            Command1.Enabled = False
            Command3.Enabled = False
            Command4.Enabled = False
            CuentaCorriente.Enabled = False
            Mayorista.Enabled = False
            Buscar.ReadOnly = False
            ' The current code is copied into Buscar before CargarCliente, so the reload runs with
            ' that code as its search text.
            Buscar.Text = TCodigo.Text
            CargarCliente()
            Buscar.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Saves according to ABMSel: 1 inserts a new customer, 2 updates the displayed one, 3 records
    ''' a payment against its balance.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        Try
            Dim Credito As Decimal
            Dim SaldoActual As Decimal
            Dim FechaSaldoActual As Date

            ' Empty money fields count as 0. Text that CDec can't parse throws into the outer
            ' handler, so nothing is saved.
            If LimiteCredito.Text = "" Then Credito = 0 Else Credito = CDec(LimiteCredito.Text)
            If Saldo.Text = "" Then SaldoActual = 0 Else SaldoActual = CDec(Saldo.Text)
            ' An empty balance date falls back to the current date and time.
            If FechaSaldo.Text = "" Then FechaSaldoActual = Now Else FechaSaldoActual = CDate(FechaSaldo.Text)

            ' The required-field check runs before the Select, so it also blocks payments when any
            ' of these fields is blank.
            If TCodigo.Text = "" Or _
            Nombre.Text = "" Or _
            Domicilio.Text = "" Or _
            Localidad.Text = "" Or _
            Provincia.Text = "" Or _
            Telefono.Text = "" Or _
            CondIVA.Text = "" Then
                MsgBox("¡Debe completar los Campos Coloreados!")
                Exit Sub
            End If

            cmd.CommandType = CommandType.Text

            Select Case ABMSel
                Case 1
                    Try
                        ' OleDb binds "?" placeholders by position, not by parameter name, so the
                        ' Add calls below must follow the column list exactly.
                        cmd.CommandText = "INSERT INTO Clientes (Codigo, Nombre, Domicilio, Localidad, Provincia, Telefono, CondicionIVA, NroIngBrutos, NroCUIT, LimiteDeCredito, Saldo, FechaSaldo , DatosDelTitular, TipoDocumento, NroDocumento, CuentaCorriente, Mayorista, Email, ListaPrecios, Observaciones) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = CShort(TCodigo.Text)
                        cmd.Parameters.Add("@Nombre", OleDbType.WChar, 50).Value = Nombre.Text
                        cmd.Parameters.Add("@Domicilio", OleDbType.WChar, 50).Value = Domicilio.Text
                        cmd.Parameters.Add("@Localidad", OleDbType.WChar, 50).Value = Localidad.Text
                        cmd.Parameters.Add("@Provincia", OleDbType.WChar, 50).Value = Provincia.Text
                        cmd.Parameters.Add("@Telefono", OleDbType.WChar, 50).Value = Telefono.Text
                        ' Val returns 0 for text that doesn't start with a number, e.g. "3" gives
                        ' 3 and "abc" gives 0.
                        cmd.Parameters.Add("@CondIVA", OleDbType.UnsignedTinyInt).Value = Val(CondIVA.Text)
                        cmd.Parameters.Add("@NroIngBrutos", OleDbType.WChar, 50).Value = NroIngBrutos.Text
                        cmd.Parameters.Add("@NroCUIT", OleDbType.WChar, 50).Value = NroCuit.Text
                        cmd.Parameters.Add("@LimiteDeCredito", OleDbType.Currency).Value = Credito
                        cmd.Parameters.Add("@Saldo", OleDbType.Currency).Value = SaldoActual
                        cmd.Parameters.Add("@FechaSaldo", OleDbType.Date).Value = FechaSaldoActual
                        cmd.Parameters.Add("@DatosDelTitular", OleDbType.WChar, 50).Value = DatosTitular.Text
                        cmd.Parameters.Add("@TipoDocumento", OleDbType.WChar, 3).Value = TipoDocumento.Text
                        cmd.Parameters.Add("@NroDocumento", OleDbType.WChar, 10).Value = NroDocumento.Text
                        cmd.Parameters.Add("@CuentaCorriente", OleDbType.Boolean).Value = CuentaCorriente.Checked
                        cmd.Parameters.Add("@Mayorista", OleDbType.Boolean).Value = Mayorista.Checked
                        cmd.Parameters.Add("@Email", OleDbType.WChar, 50).Value = Email.Text
                        ' The list position, not the item text, is stored; with nothing selected
                        ' this writes -1.
                        cmd.Parameters.Add("@ListaPrecios", OleDbType.Integer).Value = ListaPrecios.SelectedIndex
                        cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 50).Value = Observaciones.Text

                        cmd.Connection = dbConnection
                        dbConnection.Open()
                        cmd.ExecuteNonQuery()
                        dbConnection.Close()

                    Catch ex As Exception
                        ' A failed save is reported, but the code below still leaves edit mode and
                        ' reloads.
                        dbConnection.Close()
                        MsgBox(ex.Message)
                    End Try
                Case 2
                    Try
                        ' Codigo is not updated; it only identifies the row in the WHERE clause.
                        cmd.CommandText = "UPDATE Clientes SET " & _
                                          " Nombre=? , Domicilio=? , Localidad=? , Provincia=? , Telefono = ? ," & _
                                          "CondicionIVA=?  , NroIngBrutos=? , NroCUIT= ? , LimiteDeCredito=? ,  " & _
                                          "Saldo=? , FechaSaldo=? ," & _
                                          "DatosDelTitular=? ,  TipoDocumento=? , " & _
                                          "NroDocumento=? , CuentaCorriente=? , Mayorista=? , " & _
                                          "Email=?, ListaPrecios=? ,  Observaciones=?  WHERE Codigo=? "

                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@Nombre", OleDbType.WChar, 50).Value = Nombre.Text
                        cmd.Parameters.Add("@Domicilio", OleDbType.WChar, 50).Value = Domicilio.Text
                        cmd.Parameters.Add("@Localidad", OleDbType.WChar, 50).Value = Localidad.Text
                        cmd.Parameters.Add("@Provincia", OleDbType.WChar, 50).Value = Provincia.Text
                        cmd.Parameters.Add("@Telefono", OleDbType.WChar, 50).Value = Telefono.Text
                        cmd.Parameters.Add("@CondIVA", OleDbType.UnsignedTinyInt).Value = Val(CondIVA.Text)
                        cmd.Parameters.Add("@NroIngBrutos", OleDbType.WChar, 50).Value = NroIngBrutos.Text
                        cmd.Parameters.Add("@NroCUIT", OleDbType.WChar, 50).Value = NroCuit.Text
                        cmd.Parameters.Add("@LimiteDeCredito", OleDbType.Currency).Value = Credito
                        cmd.Parameters.Add("@Saldo", OleDbType.Currency).Value = SaldoActual
                        cmd.Parameters.Add("@FechaSaldo", OleDbType.Date).Value = FechaSaldoActual
                        cmd.Parameters.Add("@DatosDelTitular", OleDbType.WChar, 50).Value = DatosTitular.Text
                        cmd.Parameters.Add("@TipoDocumento", OleDbType.WChar, 3).Value = TipoDocumento.Text
                        cmd.Parameters.Add("@NroDocumento", OleDbType.WChar, 10).Value = NroDocumento.Text
                        cmd.Parameters.Add("@CuentaCorriente", OleDbType.Boolean).Value = CuentaCorriente.Checked
                        cmd.Parameters.Add("@Mayorista", OleDbType.Boolean).Value = Mayorista.Checked
                        cmd.Parameters.Add("@Email", OleDbType.WChar, 50).Value = Email.Text
                        cmd.Parameters.Add("@ListaPrecios", OleDbType.Integer).Value = ListaPrecios.SelectedIndex
                        cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 50).Value = Observaciones.Text
                        ' Added last because the WHERE "?" is the last placeholder in the
                        ' statement.
                        cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = CShort(TCodigo.Text)

                        cmd.Connection = dbConnection
                        dbConnection.Open()
                        cmd.ExecuteNonQuery()
                        dbConnection.Close()

                    Catch ex As Exception
                        dbConnection.Close()
                        MsgBox(ex.Message)
                    End Try
                Case 3
                    ' An empty payment amount keeps the form in payment mode so the user can enter
                    ' it.
                    If Me.Pago.Text = "" Then
                        MsgBox("¡Debe ingresar el Pago!")
                        Me.Pago.Focus()
                        Exit Sub
                    End If
                    Try
                        cmd1.CommandType = CommandType.Text
                        ' The payment row is written first, with the balance before and after, so
                        ' each payment is kept as its own record.
                        cmd1.CommandText = "INSERT INTO PagosDeudasClientes (CodCliente, FechaPago, Pago, SaldoAnterior, SaldoFinal, NroCaja, CodEmpleado, TipoPago, Observaciones ) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ? )"

                        cmd1.Parameters.Clear()
                        cmd1.Parameters.Add("@CodCliente", OleDbType.SmallInt).Value = CShort(TCodigo.Text)
                        cmd1.Parameters.Add("@FechaPago", OleDbType.Date).Value = Now
                        cmd1.Parameters.Add("@Pago", OleDbType.Currency).Value = CDec(Me.Pago.Text)
                        cmd1.Parameters.Add("@SaldoAnterior", OleDbType.Currency).Value = SaldoActual
                        ' New balance = current balance minus payment; e.g. Saldo 1500 and Pago
                        ' 200 give SaldoFinal 1300, the same value written to Clientes below.
                        cmd1.Parameters.Add("@SaldoFinal", OleDbType.Currency).Value = SaldoActual - CDec(Me.Pago.Text)
                        ' Cash register number and employee code come from the shared NroCaja and
                        ' NroCodVendedor values.
                        cmd1.Parameters.Add("@NroCaja", OleDbType.SmallInt).Value = NroCaja
                        cmd1.Parameters.Add("@CodEmpleado", OleDbType.Integer).Value = NroCodVendedor
                        cmd1.Parameters.Add("@TipoPago", OleDbType.WChar, 255).Value = Me.TipoPago.Text
                        cmd1.Parameters.Add("@Observaciones", OleDbType.WChar, 255).Value = Me.Nota.Text

                        cmd1.Connection = dbConnection
                        dbConnection.Open()
                        cmd1.ExecuteNonQuery()
                        dbConnection.Close()

                    Catch ex As Exception
                        dbConnection.Close()
                        MsgBox(ex.Message)
                        ' If the payment row can't be saved, the balance update is skipped, so
                        ' Clientes.Saldo isn't changed without a matching payment record.
                        Exit Sub
                    End Try

                    Try
                        cmd.CommandText = "UPDATE Clientes SET " & _
                                          "Saldo=?, FechaSaldo=?  WHERE Codigo = ? "

                        cmd.Parameters.Clear()
                        ' Recomputed from the same SaldoActual and Pago text, so the stored
                        ' balance equals the SaldoFinal just recorded.
                        cmd.Parameters.Add("@Saldo", OleDbType.Currency).Value = SaldoActual - CDec(Me.Pago.Text)
                        cmd.Parameters.Add("@FechaSaldo", OleDbType.Date).Value = Now
                        cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = TCodigo.Text
                        cmd.Connection = dbConnection
                        dbConnection.Open()
                        cmd.ExecuteNonQuery()
                        dbConnection.Close()
                        Me.cmdPago.Visible = True

                    Catch ex As Exception
                        dbConnection.Close()
                        MsgBox(ex.Message)
                    End Try
            End Select

            ' The receipt is printed only when Comprobante is checked, after the database work for
            ' any mode has run.
            If Comprobante.Checked = True Then
                Imprimir()
            End If

            ' Leaves edit mode with the same control states CmdRefresh_Click sets.
            ABMSel = 0
            ModoEdicion = False
            TCodigo.ReadOnly = True
            cmdPago.Visible = True
            cmdAdd.Visible = True
            cmdModif.Visible = True
            cmdDelete.Visible = True
            cmdClose.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            Pago.Visible = False
            Nota.Visible = False
            Borrar.Visible = False
            GroupBox14.Visible = False
            Label5.Visible = False
            Nombre.ReadOnly = True
            Domicilio.ReadOnly = True
            Localidad.ReadOnly = True
            Provincia.ReadOnly = True
            Telefono.ReadOnly = True
            CondIVA.ReadOnly = True
            NroIngBrutos.ReadOnly = True
            NroCuit.ReadOnly = True
            LimiteCredito.ReadOnly = True
            Saldo.ReadOnly = True
            DatosTitular.ReadOnly = True
            TipoDocumento.ReadOnly = True
            NroDocumento.ReadOnly = True
            Email.ReadOnly = True
            ListaPrecios.Enabled = False
            Observaciones.ReadOnly = True
            Buscar.ReadOnly = False
            Command2.Enabled = True
            Command1.Enabled = False
            Command3.Enabled = False
            Command4.Enabled = False
            CuentaCorriente.Enabled = False
            Mayorista.Enabled = False
            Buscar.ReadOnly = False
            ' Reloads with the saved code as the search text, so the saved customer is what the
            ' form shows.
            Buscar.Text = TCodigo.Text
            CargarCliente()
            Buscar.Focus()

        Catch ex As Exception
            ' Reached mainly when parsing the money or date fields fails; the connection is closed
            ' in case a step left it open.
            MsgBox(ex.Message)
            dbConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Chooses a document type from the configured Impresora and ComboDoc, then sends the matching
    ''' PrintDocument to the printer named in My.Settings.
    ''' </summary>
    Sub Imprimir()
        Try
            ' Starts at 0 so that if reading ComboDoc fails, the silent handler below leaves the
            ' ticket type.
            TipoDocImpreso = 0
            Select Case Impresora
                Case 0
                    TipoDocImpreso = 0
                Case 2
                    ' Printer type 2 takes the combo's bound value as the document code, while
                    ' types 1, 3 and 4 use the combo position.
                    TipoDocImpreso = CInt(ComboDoc.SelectedValue)
                Case 1, 3, 4
                    TipoDocImpreso = ComboDoc.SelectedIndex
            End Select
        Catch ex As Exception
        End Try

        ' Comprobante is checked again here, so the method can be called from anywhere and still
        ' print only when the box is ticked.
        Try
            If Comprobante.Checked = True Then
                Select Case Impresora
                    Case 1
                        Select Case TipoDocImpreso
                            Case 0
                            Case 1
                            ' For printer type 1, document types 0 and 1 print nothing and 2 or
                            ' higher only shows the message.
                            Case >= 2
                                MsgBox("Impresora no Configurada")
                        End Select
                    Case 2
                        Select Case TipoDocImpreso
                            ' For printer type 2, only document code 84 avoids the message; it
                            ' prints nothing either way.
                            Case 84
                            Case Else
                                MsgBox("Impresora no Configurada")
                        End Select
                    ' Printer type 3 always shows the message.
                    Case 3 'Ticket Termico
                        MsgBox("Impresora no Configurada")
                    Case 4
                        Select Case TipoDocImpreso
                            Case 0 'Ticket
                                ' Type 0 prints a ticket only when the PuertoUSB setting is on;
                                ' otherwise nothing is printed.
                                If My.Settings.PuertoUSB Then
                                    ImprimirTicket.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                    ImprimirTicket.PrinterSettings.PrinterName = My.Settings.ImpresoraTickets
                                    ImprimirTicket.Print()
                                End If
                            Case 1
                                ' Printer name and landscape setting are applied before Print so
                                ' each job uses the current My.Settings values.
                                ImprimirFacturaA.PrinterSettings.PrinterName = My.Settings.Impresora
                                ImprimirFacturaA.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                ImprimirFacturaA.Print()
                            ' Document types 2, 3, 4 and 9 all go to the same ImprimirFacturaBCX
                            ' document; any other type prints nothing.
                            Case 2, 3, 4
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.Settings.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                ImprimirFacturaBCX.Print()
                            Case 9
                                ImprimirFacturaBCX.PrinterSettings.PrinterName = My.Settings.Impresora
                                ImprimirFacturaBCX.DefaultPageSettings.Landscape = My.Settings.Apaisada
                                ImprimirFacturaBCX.Print()
                            Case Else
                        End Select
                End Select
            End If
        Catch ex As Exception
            ' Any printing exception gives a general message followed by the exception text.
            MsgBox("Error en configuración de impresora")
            MsgBox(ex.Message)
        End Try



    End Sub

    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    Private Sub Buscar_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Buscar.TextChanged
        ' Every change in the search box is passed to vali.ValidaEn, and the result is stored in
        ' the shared Res.
        Res = vali.ValidaEn(Buscar)
    End Sub

    Private Sub Buscar_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Buscar.Enter
        With Buscar
            ' Selecting all text on entry lets a new search replace the previous one as soon as
            ' the user types.
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    Private Sub Buscar_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Buscar.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' 17 identifies the search box to Teclas, which decides what each key does for that box.
        Teclas(17, KeyCode)
    End Sub

    Private Sub Buscar_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Buscar.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' The typed Enter character (13) equals Keys.Enter, so pressing Enter runs the search
        ' through CargarCliente.
        If KeyAscii = System.Windows.Forms.Keys.Enter Then
            CargarCliente()
        End If
    End Sub

    ''' <summary>
    ''' Maps function keys to actions: F8 triggers the button tied to the Index, Esc clears the
    ''' search, F12 closes the form, and Enter in edit mode moves to the next field.
    ''' </summary>
    Public Sub Teclas(ByRef Index As Short, ByRef KeyCode As Short)
        ' From Buscar, which passes 17, F8 triggers Command2_Click, the button that is enabled
        ' only outside edit mode.
        If KeyCode = System.Windows.Forms.Keys.F8 And Index = 17 Then Call Command2_Click(Command2, New System.EventArgs())
        If KeyCode = System.Windows.Forms.Keys.F8 And Index = 3 Then Call Command3_Click(Command3, New System.EventArgs())
        If KeyCode = System.Windows.Forms.Keys.F8 And Index = 4 Then Call Command4_Click(Command4, New System.EventArgs())
        If KeyCode = System.Windows.Forms.Keys.F8 And Index = 6 Then Call Command1_Click(Command1, New System.EventArgs())
        ' Esc clears the search text and reloads, then puts focus back in Buscar.
        If KeyCode = System.Windows.Forms.Keys.Escape Then 'ESC
            Buscar.Text = ""
            CargarCliente()
            Buscar.Focus()
        End If
        If KeyCode = System.Windows.Forms.Keys.F12 Then
            Me.Close()
        End If
        ' Enter only becomes Tab while editing; outside edit mode Enter in Buscar runs the search
        ' through Buscar_KeyPress instead.
        If KeyCode = System.Windows.Forms.Keys.Enter And ModoEdicion Then SendKeys.Send("{TAB}")
    End Sub

End Class
