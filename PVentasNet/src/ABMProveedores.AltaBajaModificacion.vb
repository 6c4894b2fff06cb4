' Manages supplier records (add, modify, delete) and records payments that lower a supplier's
' balance, switching the form between a read-only browse state and an edit state. The shared value
' ABMSel carries the pending action from the button that starts it to CmdUpdate_Click: 1 inserts a
' supplier, 2 updates one, 3 records a payment; only 1 is set in this file, and CmdRefresh_Click
' or a successful save puts it back to 0. Every statement goes through the shared commands cmd and
' cmd1 on dbConnection, which is opened just before and closed just after each execution. On load,
' the form fills the supplier, VAT and category tables, reads the print settings for the current
' till (NroCaja), and prepares the printer type those settings select.
#Region "Imports"
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports AxPelviZo
Imports System.Data.SqlClient
Imports FiscalPrinterLib
#End Region

Partial Friend Class ABMProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MOk is also called after the fiscal printer setup in the Load handler; here it runs once
    ''' more when the form closes, including when cmdClose closes it.
    ''' </summary>
    Private Sub ABMProveedores_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call MOk()
    End Sub

    ''' <summary>
    ''' Starts an insert by proposing the next supplier code, unlocking the data fields and setting
    ''' ABMSel to 1 so that the next CmdUpdate_Click runs an INSERT.
    ''' </summary>
    Private Sub CmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click

        txtFields101.Text = ""

        ' The supplier table is read right after this call to find the last code.
        Call CargarProveedores()
        Dim UltimoCodigo As Long
        Try

            ' The proposed code is the last row's code plus one, so it assumes the last row holds
            ' the highest code; no sort happens here. For example, a last row with code 57
            ' proposes 58, and an empty table proposes 1.
            If ProveedoresdbDatatable.Rows.Count = 0 Then
                txtFields0.Text = 1
            Else
                ProveedoresdbDataRow = ProveedoresdbDatatable.Rows.Item(ProveedoresdbDatatable.Rows.Count - 1)
                With ProveedoresdbDataRow
                    UltimoCodigo = .Item(0)
                End With
                txtFields0.Text = UltimoCodigo + 1
            End If

            ' ABMSel and ModoEdicion stay in effect until CmdUpdate_Click succeeds or
            ' CmdRefresh_Click cancels.
            ABMSel = 1
            ModoEdicion = True
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            ' The field locks here and the command states below are the reverse of those restored
            ' by CmdRefresh_Click and at the end of CmdUpdate_Click; keep the three lists in step
            ' when adding a field.
            txtFields0.ReadOnly = False
            txtFields1.ReadOnly = False
            txtFields2.ReadOnly = False
            txtFields3.ReadOnly = False
            txtFields4.ReadOnly = False
            txtFields5.ReadOnly = False
            txtFields6.ReadOnly = False
            txtFields7.ReadOnly = False
            txtFields8.ReadOnly = False
            txtFields9.ReadOnly = False
            TextBox1.ReadOnly = False
            txtFields10.ReadOnly = False
            Command2.Enabled = False
            Command1.Enabled = True
            Command3.Enabled = True

            Command4.Enabled = True
            Command5.Enabled = True

            txtFields0.Focus()
            ' The code lookup box is locked while editing so the record being edited cannot be
            ' switched.
            txtFields101.ReadOnly = True
        Catch ex As Exception

            ' On error the form stays in whatever partial state it reached before the exception.
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Deletes the supplier whose code is shown, after a Yes/No confirmation, then reloads the
    ''' list.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click

        Try
            ' With no code shown it exits without asking.
            If Me.txtFields0.Text = "" Then Exit Sub

            Dim Msg As MsgBoxResult
            Msg = MsgBox("¿Esta Seguro de Eliminar el Registro Seleccionado?", MsgBoxStyle.YesNo)
            If Msg = MsgBoxResult.No Then Exit Sub

            cmd.CommandType = CommandType.Text
            ' OLE DB binds the ? placeholders by position, not by parameter name, so the order of
            ' Parameters.Add calls must match the SQL.
            cmd.CommandText = "DELETE Proveedores.* from Proveedores " & _
            "WHERE Codigo=?"
            cmd.Parameters.Clear()
            ' The code text is converted when the command executes, so non-numeric text or a value
            ' outside the SmallInt range (-32768 to 32767) raises an exception that the Catch
            ' reports.
            cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Me.txtFields0.Text
            cmd.Connection = dbConnection
            ' The connection is opened only around the statement; the Catch also closes it so a
            ' failed delete does not leave it open.
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()
            Call CargarProveedores()
        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Cancels the pending action without saving: resets ABMSel and ModoEdicion and restores the
    ''' same browse state that a successful save leaves.
    ''' </summary>
    Private Sub CmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        Try
            ModoEdicion = False
            ABMSel = 0
            ' Closes the connection in case a failed operation left it open.
            dbConnection.Close()
            txtFields0.ReadOnly = True
            cmdPago.Visible = True
            TextBox4.Visible = False
            cmdAdd.Visible = True
            cmdModif.Visible = True
            cmdDelete.Visible = True
            cmdClose.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            txtFields1.ReadOnly = True
            txtFields2.ReadOnly = True
            txtFields3.ReadOnly = True
            txtFields4.ReadOnly = True
            txtFields5.ReadOnly = True
            txtFields6.ReadOnly = True
            txtFields7.ReadOnly = True
            txtFields8.ReadOnly = True
            txtFields9.ReadOnly = True
            TextBox1.ReadOnly = True
            txtFields10.ReadOnly = True
            txtFields101.ReadOnly = False
            Command2.Enabled = True
            Command1.Enabled = False
            Command3.Enabled = False
            Command4.Enabled = False
            Command5.Enabled = False

            Nota.Visible = False
            Borrar.Visible = False
            GroupBox14.Visible = False
            Label5.Visible = False
            txtFields101.ReadOnly = False
            ' The current code is copied into the lookup box before the list is reloaded, so the
            ' same supplier stays selected.
            txtFields101.Text = txtFields0.Text
            Call CargarProveedores()
            txtFields101.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the action chosen by ABMSel, prints a receipt if asked, then returns the form to
    ''' browse state.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        ' The time is taken once so the payment row's FechaPago and the supplier's FechaSaldo hold
        ' the same value.
        Dim FechaHoy As DateTime = Now

        Try

            ' The first six fields (code through province) are required for every action, payments
            ' included.
            If Me.txtFields0.Text = "" Or Me.txtFields1.Text = "" Or Me.txtFields2.Text = "" Or Me.txtFields3.Text = "" Or Me.txtFields4.Text = "" Or Me.txtFields5.Text = "" Then
                MsgBox("¡Debe completar los Campos Coloreados!", MsgBoxStyle.Information)
                Exit Sub
            End If

            Dim SaldoA As Decimal

            ' TextBox3 supplies the previous balance; empty means 0, and non-numeric text makes
            ' CDec throw into the outer Catch, which skips the reset to browse state.
            If Me.TextBox3.Text = "" Then
                SaldoA = 0
            Else
                SaldoA = CDec(TextBox3.Text)
            End If

            '--------------------------------------------------------------------------------------------------------------

            cmd.CommandType = CommandType.Text

            ' If this inner block fails, the connection is closed and the error shown, but the
            ' browse state below is still restored; ABMSel and ModoEdicion are reset only on
            ' success.
            Try
                Select Case ABMSel
                    Case 1
                        ' The insert includes Codigo as its first value; the twelve placeholders
                        ' match the twelve parameters below in order.
                        cmd.CommandText = "INSERT INTO Proveedores (Codigo, Denominacion, NombreContacto, Domicilio, Localidad, " & _
                        "Provincia, Telefono, CondIVA, NroDeCUIT, CodRubroProvisto, Email, Observaciones) " & _
                        "VALUES (?,?,?,?,?,?,?,?,?,?,?,?)"
                        cmd.Parameters.Clear()
                        ' Val reads the leading number and yields 0 for text with none, e.g. "12a"
                        ' gives 12 and "abc" gives 0.
                        cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(txtFields0.Text)
                        cmd.Parameters.Add("@Denominacion", OleDbType.WChar, 30).Value = txtFields1.Text
                        cmd.Parameters.Add("@NombreContacto", OleDbType.WChar, 50).Value = txtFields2.Text
                        cmd.Parameters.Add("@Domicilio", OleDbType.WChar, 50).Value = txtFields3.Text
                        cmd.Parameters.Add("@Localidad", OleDbType.WChar, 50).Value = txtFields4.Text
                        cmd.Parameters.Add("@Provincia", OleDbType.WChar, 50).Value = txtFields5.Text
                        cmd.Parameters.Add("@Telefono", OleDbType.WChar, 30).Value = txtFields6.Text
                        cmd.Parameters.Add("@CondIVA", OleDbType.SmallInt).Value = Val(txtFields7.Text)
                        cmd.Parameters.Add("@NroDeCUIT", OleDbType.WChar, 30).Value = txtFields8.Text
                        cmd.Parameters.Add("@CodRubroProvisto", OleDbType.SmallInt).Value = Val(txtFields9.Text)
                        cmd.Parameters.Add("@Email", OleDbType.WChar, 50).Value = TextBox1.Text
                        cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 50).Value = txtFields10.Text
                    Case 2
                        ' Codigo is added last because its placeholder is the last one, in the
                        ' WHERE clause.
                        cmd.CommandText = "UPDATE Proveedores SET  Denominacion= ?, NombreContacto= ?, Domicilio=?, Localidad= ?, Provincia= ?, " & _
                        "Telefono= ?, CondIVA= ?, NroDeCUIT=?, CodRubroProvisto= ?, Email= ?, Observaciones=? WHERE Codigo =? "
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@Denominacion", OleDbType.WChar, 30).Value = txtFields1.Text
                        cmd.Parameters.Add("@NombreContacto", OleDbType.WChar, 50).Value = txtFields2.Text
                        cmd.Parameters.Add("@Domicilio", OleDbType.WChar, 50).Value = txtFields3.Text
                        cmd.Parameters.Add("@Localidad", OleDbType.WChar, 50).Value = txtFields4.Text
                        cmd.Parameters.Add("@Provincia", OleDbType.WChar, 50).Value = txtFields5.Text
                        cmd.Parameters.Add("@Telefono", OleDbType.WChar, 30).Value = txtFields6.Text
                        cmd.Parameters.Add("@CondIVA", OleDbType.SmallInt).Value = Val(txtFields7.Text)
                        cmd.Parameters.Add("@NroDeCUIT", OleDbType.WChar, 30).Value = txtFields8.Text
                        cmd.Parameters.Add("@CodRubroProvisto", OleDbType.SmallInt).Value = Val(txtFields9.Text)
                        cmd.Parameters.Add("@Email", OleDbType.WChar, 50).Value = TextBox1.Text
                        cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 50).Value = txtFields10.Text

                        cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(txtFields0.Text)
                    Case 3
                        ' A payment needs an amount; leaving here keeps the form in edit state so
                        ' it can be entered.
                        If TextBox4.Text = "" Then
                            MsgBox("¡Debe ingresar el Pago!", MsgBoxStyle.Information)
                            TextBox4.Focus()
                            Exit Sub
                        End If

                        ' A payment writes two statements: cmd1 inserts the payment history row
                        ' and runs at once, then cmd is prepared to update the supplier's balance
                        ' and runs in the shared code after the Select. They use separate openings
                        ' of the connection with no transaction, so the history row remains even
                        ' if the balance update then fails.
                        cmd1.CommandType = CommandType.Text
                        cmd1.CommandText = "INSERT INTO PagosDeudasProveedores (CodProveedor, FechaPago, Pago, SaldoAnterior, " & _
                        "SaldoFinal, NroCaja, CodEmpleado, TipoPago, Observaciones ) VALUES (?,?,?,?,?,?,?,?,?)"
                        cmd1.Parameters.Clear()
                        cmd1.Parameters.Add("@CodProveedor", OleDbType.Integer).Value = Val(txtFields0.Text)
                        cmd1.Parameters.Add("@FechaPago", OleDbType.Date).Value = FechaHoy
                        cmd1.Parameters.Add("@Pago", OleDbType.Currency).Value = CDec(TextBox4.Text)
                        cmd1.Parameters.Add("@SaldoAnterior", OleDbType.Currency).Value = SaldoA
                        ' The new balance is the previous balance minus the payment, e.g. 1500 -
                        ' 400 gives 1100, and the same value is written to Saldo at the supplier
                        ' update.
                        cmd1.Parameters.Add("@SaldoFinal", OleDbType.Currency).Value = (SaldoA - CDec(TextBox4.Text))
                        ' The till number and employee code come from values shared outside this
                        ' form.
                        cmd1.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                        cmd1.Parameters.Add("@CodEmpleado", OleDbType.Integer).Value = NroCodVendedor
                        cmd1.Parameters.Add("@TipoPago", OleDbType.WChar, 255).Value = TipoPago.Text
                        cmd1.Parameters.Add("@Observaciones", OleDbType.WChar, 255).Value = Nota.Text
                        cmd1.Connection = dbConnection
                        dbConnection.Open()
                        cmd1.ExecuteNonQuery()
                        dbConnection.Close()

                        cmd.CommandText = "UPDATE Proveedores SET Saldo=?, FechaSaldo=?  WHERE Codigo =?"
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@Saldo", OleDbType.Currency).Value = (SaldoA - CDec(TextBox4.Text))
                        cmd.Parameters.Add("@FechaSaldo", OleDbType.Date).Value = FechaHoy
                        cmd.Parameters.Add("@Codigo", OleDbType.Integer).Value = Val(txtFields0.Text)


                End Select
                ' Runs whichever statement the chosen case left in cmd.
                cmd.Connection = dbConnection
                dbConnection.Open()
                cmd.ExecuteNonQuery()
                dbConnection.Close()
                ABMSel = 0
                ModoEdicion = False
                ' The receipt is printed only after the save succeeds and only when Comprobante is
                ' checked.
                If Comprobante.Checked = True Then
                    Call Imprimir()
                End If

            Catch ex As Exception
                dbConnection.Close()
                MsgBox(ex.Message)

            End Try

            ' Browse state is restored whether or not the save succeeded.
            txtFields0.ReadOnly = True
            cmdPago.Visible = True
            TextBox4.Visible = False
            cmdAdd.Visible = True
            cmdModif.Visible = True
            cmdDelete.Visible = True
            cmdClose.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            txtFields1.ReadOnly = True
            txtFields2.ReadOnly = True
            txtFields3.ReadOnly = True
            txtFields4.ReadOnly = True
            txtFields5.ReadOnly = True
            txtFields6.ReadOnly = True
            txtFields7.ReadOnly = True
            txtFields8.ReadOnly = True
            txtFields9.ReadOnly = True
            TextBox1.ReadOnly = True
            txtFields10.ReadOnly = True
            txtFields101.ReadOnly = False
            Command2.Enabled = True
            Command1.Enabled = False
            Command3.Enabled = False
            Command4.Enabled = False
            Command5.Enabled = False

            Nota.Visible = False
            Borrar.Visible = False
            GroupBox14.Visible = False
            Label5.Visible = False

            txtFields101.ReadOnly = False
            ' The saved code is placed in the lookup box so the reload shows the same supplier.
            txtFields101.Text = txtFields0.Text

            Call CargarProveedores()
            txtFields101.Focus()
        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which calls MOk.
    ''' </summary>
    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads lookup tables and print settings, sets up the configured printer and opens its cash
    ''' drawer, and fills the payment type list.
    ''' </summary>
    Private Sub ABMProveedores_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' FillSchema loads columns and keys before Fill loads the rows.
        ProveedoresdbAdapter.FillSchema(ProveedoresdbDataset, SchemaType.Source, "Proveedores")
        ProveedoresdbAdapter.Fill(ProveedoresdbDatatable)

        IVAVendedordbAdapter.FillSchema(IVAVendedordbDataset, SchemaType.Source, "IVAVendedor")
        IVAVendedordbAdapter.Fill(IVAVendedordbDatatable)

        RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
        RubrosdbAdapter.Fill(RubrosdbDatatable)


        '******************************************************************************************************
        '***** Para Carga la Configuración de Impresión *******************************************************
        Try
            ' Cleared first so that reloading does not duplicate rows.
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.FillSchema(ConfiguracionCajadbDataset, SchemaType.Source, "ConfiguracionCaja")
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

            If ConfiguracionCajadbDataTable.Rows.Count = 0 Then
            Else
                ' NroCaja is made the primary key so Rows.Find can look up this till's settings by
                ' number.
                Dim primarykey0(1) As DataColumn
                primarykey0(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")

                ConfiguracionCajadbDataTable.PrimaryKey = primarykey0
                With ConfiguracionCajadbDataTable.Rows
                    ' Find returns Nothing when the till has no row, and then the printer settings
                    ' keep whatever values they already had.
                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With

                If IsNothing(ConfiguracionCajadbDataRow) Then
                Else
                    ' Each DBNull setting becomes 0, and the document name defaults to "Ticket".
                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Impresora")) = True, 0, ConfiguracionCajadbDataRow.Item("Impresora"))
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Modelo")) = True, 0, ConfiguracionCajadbDataRow.Item("Modelo"))
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Puerto")) = True, 0, ConfiguracionCajadbDataRow.Item("Puerto"))
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Velocidad")) = True, 0, ConfiguracionCajadbDataRow.Item("Velocidad"))
                    ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeTicket")) = True, 0, ConfiguracionCajadbDataRow.Item("ImprimeTicket"))
                    ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeListado")) = True, 0, ConfiguracionCajadbDataRow.Item("ImprimeListado"))
                    TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("TipoDocImpreso")) = True, 0, ConfiguracionCajadbDataRow.Item("TipoDocImpreso"))
                    NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("NomDocImpreso")) = True, "Ticket", ConfiguracionCajadbDataRow.Item("NomDocImpreso"))
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try
        '*******************************************************************************************************************************
        '*******************************************************************************************************************************

        Try

            ' Impresora selects the printer setup: 1 uses the AxPrinterFiscal control, 2 the HASAR
            ' library, 3 to 6 ticket printers; any other value does no setup.
            Select Case Impresora
                Case 1

                    Try

                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString()
                        ComboDoc.Text = "Ticket"
                        ' This value is replaced when TipoDocImpreso is recomputed after the
                        ' Select.
                        TipoDocImpreso = ComboDoc.SelectedValue

                    Catch ex As Exception
                    End Try

                    Try

                        CambiarCursor()
                        'Configuración de la impresora fiscal
                        '-----------------------------------
                        AxPrinterFiscal1.PortNumber = CShort(Puerto)
                        ' Velocidad is used as an index into Velocidades to get the baud rate.
                        AxPrinterFiscal1.BaudRate = Velocidades(Velocidad)
                        AxPrinterFiscal1.MessagesOn = True
                        ' Drawer "1" is tried first, and drawer "2" only if the first call returns
                        ' a non-zero response.
                        Respuesta = CShort(AxPrinterFiscal1.OpenCashDrawer("1"))
                        If Respuesta <> 0 Then
                            Respuesta = CShort(AxPrinterFiscal1.OpenCashDrawer("2"))
                        End If
                        MOk()

                    Catch ex As Exception
                        MOk()
                        MsgBox(ex.Message)
                    End Try

                Case 2

                    ' The combo lists the enum values, so SelectedValue later yields an enum value
                    ' rather than a row.
                    ComboDoc.DataSource = [System].Enum.GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    ComboDoc.Text = "TICKET_C"

                    Try

                        Dim HasarDll As FiscalPrinterLib.HASAR
                        HasarDll = New FiscalPrinterLib.HASAR

                        'Configuración de la impresora fiscal
                        '-----------------------------------
                        HasarDll.Modelo = Modelo
                        HasarDll.Puerto = Puerto
                        HasarDll.Baudios = Velocidades(Velocidad)

                        ' Comenzar and Finalizar bracket the drawer command, and Finally makes
                        ' sure Finalizar runs even if opening the drawer fails; any error in this
                        ' setup is ignored.
                        With HasarDll
                            .AutodetectarModelo()
                            .Comenzar()
                            Try
                                .AbrirCajonDeDinero()
                            Finally
                                .Finalizar()
                            End Try
                        End With
                    Catch ex As Exception
                    End Try


                Case 3, 4, 5, 6
                    'Este es el caso de las impresoras de tickets 
                    Try
                        ' Errors while loading the document list are ignored, which leaves the
                        ' combo unfilled.
                        DocumentosCajadbDataSet2.Clear()
                        DocumentosCajadbAdapter2.Fill(DocumentosCajadbDataSet2)
                        ComboDoc.DataSource = DocumentosCajadbDataSet2.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet2.Tables(0).Columns(0).Caption.ToString()

                    Catch ex As Exception
                    End Try

            End Select


            '--------------------------------------------------------------------------------------------------------------
            Try
                ' Type 2 stores the selected enum value, types 1, 3 and 4 store the position in
                ' the list (the third row gives 2), and every other type, 5 and 6 included, stays
                ' 0.
                TipoDocImpreso = 0
                Select Case Impresora
                    Case 0
                        TipoDocImpreso = 0
                    Case 2
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Case 1, 3, 4
                        TipoDocImpreso = ComboDoc.SelectedIndex
                End Select
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' Loads the payment types for the TipoPago list shown with a payment, with "Efectivo"
            ' as the default text.
            TPagosdbAdapter.FillSchema(TPagosdbDataset, SchemaType.Source, "TiposDePagos")
            TPagosdbAdapter.Fill(TPagosdbDatatable)

            TipoPago.DataSource = TPagosdbDatatable
            TipoPago.DisplayMember = "TiposDePago"
            TipoPago.Text = "Efectivo"

        Catch ex As Exception
            ' An error anywhere in printer or payment type setup is shown here, and whatever came
            ' after it in this block is not run.
            MsgBox(ex.Message)

        End Try
    End Sub
End Class
