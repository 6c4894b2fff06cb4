' Records a cash withdrawal for the current register, InicioCarga.NroCaja, as a CajaDiaria row
' with CodMovimiento 1. A seller is chosen first, and on multi-user setups that seller is checked
' by password. Vendedor drives the selection and the login, enables Aceptar and can open the cash
' drawer through the configured fiscal printer; GuardarExtraccionCaja then inserts the row. The
' form load and the save decide whether the register is open with the same lookups: the newest
' CodMovimiento 2 time from BuscarHoraÚltimoCierre, then BuscarCierre and BuscarInicio from that
' time. All queries share InicioCarga.dbConnection, which the save opens itself and closes on each
' path after opening.
Imports System.Data.OleDb
Imports System.Math
Imports FiscalPrinterLib
Public Class ExtraccionDeCaja
    ''' <summary>
    ''' The adapter starts with a sorted full-table query. Vendedor replaces its CommandText with a
    ''' lookup by Codigo and refills VendedoresdbDatatable through it.
    ''' </summary>
    Private ReadOnly VendedoresdbAdapter As New OleDbDataAdapter("Select * from Vendedores order by Nombre", InicioCarga.dbConnection)
    Private ReadOnly VendedoresdbDataset As New DataSet
    Private ReadOnly VendedoresdbDatatable As New DataTable
    Private ReadOnly VendedoresdbDataRow As DataRow
    Private ReadOnly Vali As New Validar
    Dim cmd As New OleDbCommand
    ''' <summary>
    ''' Model-name tables indexed by number with an empty entry 0, so real names start at index 1;
    ''' Puertos uses the same layout.
    ''' </summary>
    Private ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    Private ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    Private ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}
    Private ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ''' <summary>
    ''' Maps the stored speed index InicioCarga.Velocidad to a baud rate. For example, index 9 gives
    ''' 9600, index 14 gives 115200 and index 0 gives 0.
    ''' </summary>
    Private ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}


    Private Sub ExtraccionDeCaja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim HoraUltimoCierre As Date
        JrBtnNet1.Texto = "Extracciónes de Caja N° " & InicioCarga.NroCaja
        HoraUltimoCierre = BuscarHoraÚltimoCierre(InicioCarga.NroCaja)
        ' And and Or do not short-circuit, so all three lookups run left to right. BuscarInicio
        ' takes HoraUltimoCierre ByRef and overwrites it, so the second BuscarCierre searches from
        ' the start time found, or from 1/1/2000. The register shows as started only when the
        ' first BuscarCierre is False, BuscarInicio is True and the second BuscarCierre is False.
        ' With an empty table, both searches miss and the state is Cerrado.
        If (BuscarCierre(InicioCarga.NroCaja, HoraUltimoCierre) = False And BuscarInicio(InicioCarga.NroCaja, HoraUltimoCierre) = False) Or BuscarCierre(InicioCarga.NroCaja, HoraUltimoCierre) = True Then
            JrBtnNet18.Texto = "Estado : Cerrado"
        Else
            JrBtnNet18.Texto = "Estado : Iniciado"
        End If
    End Sub
    ''' <summary>
    ''' Returns the Fecha of the newest CodMovimiento 2 row for the register, or 1/1/2000 when there
    ''' is none. If the query throws, the message is shown and the Date default is returned, since
    ''' the result was never assigned.
    ''' </summary>
    Function BuscarHoraÚltimoCierre(ByVal Caja As Integer) As Date
        Try
            InicioCarga.CambiarCursor()
            Dim dbSelectCajaCmd As OleDbDataAdapter
            Dim dbCajaTable As New DataTable
            dbSelectCajaCmd = New OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=? and [CodMovimiento]=? Order by Fecha desc", InicioCarga.dbConnection)
            ' OleDb binds the ? markers by position, so the parameters must be added in marker
            ' order; the names are only labels. The same rule holds for every query below.
            dbSelectCajaCmd.SelectCommand.Parameters.Clear()
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@NroCaja", OleDbType.Integer).Value = Caja
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@CodMovimiento", OleDbType.Integer).Value = 2
            dbCajaTable.Clear()
            dbSelectCajaCmd.Fill(dbCajaTable)
            If dbCajaTable.Rows.Count > 0 Then
                BuscarHoraÚltimoCierre = dbCajaTable.Rows(0).Item("Fecha")
            Else
                BuscarHoraÚltimoCierre = CDate("1/1/2000")
            End If
            InicioCarga.MOk()
        Catch ex As Exception
            InicioCarga.MOk()
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    Private Sub JRBtnNet4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JRBtnNet4.Click
        Vendedor()
    End Sub
    ''' <summary>
    ''' Runs the seller step: pick, login, enable Aceptar and Cancelar, then the optional drawer
    ''' opening. Each failure exit leaves Aceptar disabled or unchanged, so GuardarExtraccionCaja
    ''' can only be reached after this step succeeds.
    ''' </summary>
    Public Sub Vendedor()

        Try
            ' NroItem and DescripcionItem are cleared before ItemSel opens. Afterwards, Salida
            ' tells whether a choice was made, and NroItem is used as the chosen Codigo.
            InicioCarga.Sel = 2
            InicioCarga.NroItem = 0
            InicioCarga.DescripcionItem = ""
            If My.Settings.MonoUsuario = False Then
                ItemSel.ShowDialog()
                ItemSel.Dispose()
                ' Cancelling the picker sets Fin and disables Aceptar, so no withdrawal can be
                ' saved without a seller.
                If InicioCarga.Salida = False Then
                    InicioCarga.Fin = True
                    cmdUpdate.Enabled = False
                    Exit Sub
                ElseIf InicioCarga.Salida = True Then
                    VendedoresdbDatatable.Clear()
                    VendedoresdbAdapter.SelectCommand.CommandText = "Select * from Vendedores Where Codigo=?"
                    VendedoresdbAdapter.SelectCommand.Parameters.Clear()
                    VendedoresdbAdapter.SelectCommand.Parameters.AddWithValue("@Codigo", InicioCarga.NroItem)
                    VendedoresdbAdapter.Fill(VendedoresdbDatatable)
                    Try
                        ' Item(1), the second column of the seller row, prefills the login user
                        ' name. If no row matched, Rows(0) throws, and the catch reports the
                        ' missing seller instead of opening the login.
                        LoginForm.UsernameTextBox.Text = VendedoresdbDatatable.Rows(0).Item(1).ToString()
                    Catch ex As Exception
                        MsgBox("¡Agregue un Vendedor!")
                        InicioCarga.Fin = True
                        Exit Sub
                    End Try

                    LoginForm.ShowDialog()

                    ' Column 8 of the seller row is the password checked here. A mismatch disables
                    ' Aceptar and exits, so nothing can be saved.
                    If LoginForm.PasswordTextBox.Text <> VendedoresdbDatatable.Rows(0).Item(8) Then
                        MsgBox("¡Contraseña Erronea intente de nuevo!")
                        cmdUpdate.Enabled = False
                        Exit Sub
                    Else
                        LoginForm.Dispose()
                        JRBtnNet4.Texto = "(F4) Vendedor N°: " & InicioCarga.NroItem & " " & InicioCarga.DescripcionItem
                    End If
                End If
            Else
                ' In single-user mode no seller is asked for, so the withdrawal is saved with
                ' CodEmpleado 0.
                InicioCarga.NroItem = 0
                InicioCarga.DescripcionItem = ""
            End If
            Motivo.Focus()
            cmdUpdate.Enabled = True
            cmdCancelar.Enabled = True
            Try
                ' Printer types 3 to 6 match but do nothing, and any value not listed falls
                ' through the Select without action.
                If InicioCarga.ImprimeTicket Then
                    Select Case InicioCarga.Impresora
                        Case 3, 4, 5, 6
                        Case 1
                            Try
                                InicioCarga.CambiarCursor()
                                AxPrinterFiscal1.PortNumber = InicioCarga.Puerto
                                AxPrinterFiscal1.BaudRate = Velocidades(InicioCarga.Velocidad)
                                AxPrinterFiscal1.MessagesOn = True
                                ' If drawer 1 answers with a non-zero code, drawer 2 is tried, and
                                ' its answer overwrites Respuesta.
                                InicioCarga.Respuesta = AxPrinterFiscal1.OpenCashDrawer("1")
                                If InicioCarga.Respuesta <> 0 Then InicioCarga.Respuesta = AxPrinterFiscal1.OpenCashDrawer("2")
                                InicioCarga.MOk()
                            Catch ex As Exception
                                InicioCarga.MOk()
                                MsgBox(ex.Message)
                            End Try
                        Case 2
                            Try
                                Dim ImpHasar As FiscalPrinterLib.HASAR
                                ImpHasar = New FiscalPrinterLib.HASAR
                                ImpHasar.Modelo = InicioCarga.Modelo
                                ImpHasar.Puerto = InicioCarga.Puerto
                                ImpHasar.Baudios = Velocidades(InicioCarga.Velocidad)
                                ' Model 0 skips the drawer. For any other model, the Finally makes
                                ' Finalizar close the session even when AbrirCajonDeDinero throws.
                                ' Errors from this printer are swallowed without a message, so the
                                ' seller step still ends with Aceptar enabled.
                                Select Case InicioCarga.Modelo
                                    Case 0
                                    Case Else
                                        With ImpHasar
                                            .AutodetectarModelo()
                                            .Comenzar()
                                            Try
                                                .AbrirCajonDeDinero()
                                            Finally
                                                .Finalizar()
                                            End Try
                                        End With
                                End Select

                            Catch ex As Exception
                            End Try

                    End Select
                End If
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub
    Private Sub Monto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Monto.KeyDown
        ' Enter moves to Aceptar only while it is visible. This completes the keyboard path
        ' Motivo, then Monto, then Aceptar that starts in Motivo_KeyDown.
        If e.KeyCode = Keys.Enter And cmdUpdate.Visible = True Then
            cmdUpdate.Focus()
        End If
    End Sub
    Private Sub Monto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Monto.TextChanged
        Vali.ValidaDbPesos(Monto)
    End Sub
    Private Sub cmdUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        GuardarExtraccionCaja()
    End Sub
    ''' <summary>
    ''' Asks for confirmation, requires a non-empty Monto and rechecks the register state before
    ''' inserting. The state is read at save time, so a register closed after the form loaded
    ''' rejects the withdrawal.
    ''' </summary>
    Public Sub GuardarExtraccionCaja()
        Dim Nuevo As Boolean = False
        Dim Rta As Byte
        Dim HoraUltimoCierre As Date
        Rta = MsgBox("Se Guardará el monto de Extracción de caja ¿Continuar?", MsgBoxStyle.YesNo)
        If Rta = MsgBoxResult.No Then
            Exit Sub
        Else
            Try
                If Monto.Text <> "" Then
                    ' The lookup adapters Fill on this connection while it is open, and a
                    ' DataAdapter leaves an already open connection open. Each branch below closes
                    ' it again, including the empty-amount path and the Catch.
                    InicioCarga.dbConnection.Open()
                    cmd = New OleDbCommand()
                    Application.DoEvents()
                    cmd.CommandType = CommandType.Text
                    cmd.Connection = InicioCarga.dbConnection
                    HoraUltimoCierre = BuscarHoraÚltimoCierre(InicioCarga.NroCaja)
                    If (BuscarCierre(InicioCarga.NroCaja, HoraUltimoCierre) = False And BuscarInicio(InicioCarga.NroCaja, HoraUltimoCierre) = False) Or BuscarCierre(InicioCarga.NroCaja, HoraUltimoCierre) = True Then
                        msgAviso("La caja esta cerrada")
                        InicioCarga.dbConnection.Close()
                        Exit Sub
                    Else

                        ' CodMovimiento 1 is the code this form writes. It differs from 2 and 0,
                        ' the codes the lookups search for, so withdrawals never affect the
                        ' open/closed test.
                        cmd.CommandText = ("INSERT INTO CajaDiaria (Fecha, NroCaja, Motivo, CodEmpleado, Importe, CodMovimiento) VALUES (?, ?, ?, ?, ?, ?)")
                        cmd.Parameters.Add("@Fecha", OleDbType.Date).Value = Now()
                        cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = InicioCarga.NroCaja
                        cmd.Parameters.Add("@Motivo", OleDbType.WChar, 100).Value = Me.Motivo.Text
                        cmd.Parameters.Add("@CodEmpleado", OleDbType.Integer).Value = InicioCarga.NroItem
                        ' Monto.Text is passed as text and converted to Currency when the command
                        ' executes. A value that cannot convert ends in the Catch, which closes
                        ' the connection and shows the message.
                        cmd.Parameters.Add("@Importe", OleDbType.Currency).Value = Me.Monto.Text
                        cmd.Parameters.Add("@CodMovimiento", OleDbType.Integer).Value = 1
                        cmd.ExecuteNonQuery()
                        If Nuevo = True Then
                            msgAviso("Se ha Modificado el monto de Extracción de Caja")
                        Else
                            msgAviso("Se ha guardado el monto de Extracción de Caja")
                        End If
                    End If
                Else
                    msgAviso("Agregue el monto a extraer")
                End If
                InicioCarga.dbConnection.Close()
                Me.cmdCancelar.Focus()
            Catch ex As Exception
                InicioCarga.dbConnection.Close()
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Looks for the newest CodMovimiento 0 row dated after the current moment and returns its
    ''' Fecha, or 1/1/2000 when none qualifies. Like the other lookups, it returns the Date default
    ''' if the query throws.
    ''' </summary>
    Function BuscarHoraInicio(ByVal Caja As Integer) As Date
        Try
            InicioCarga.CambiarCursor()
            Dim dbSelectCajaCmd As OleDbDataAdapter
            Dim dbCajaTable As New DataTable
            dbSelectCajaCmd = New OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=? and [CodMovimiento]=? and [Fecha]>? Order by Fecha desc", InicioCarga.dbConnection)
            dbSelectCajaCmd.SelectCommand.Parameters.Clear()
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@NroCaja", OleDbType.Integer).Value = Caja
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@CodMovimiento", OleDbType.Integer).Value = 0
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = Now()
            dbCajaTable.Clear()
            dbSelectCajaCmd.Fill(dbCajaTable)
            If dbCajaTable.Rows.Count > 0 Then
                BuscarHoraInicio = dbCajaTable.Rows(0).Item("Fecha")
            Else
                BuscarHoraInicio = CDate("1/1/2000")
            End If
            InicioCarga.MOk()
        Catch ex As Exception
            InicioCarga.MOk()
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Returns True when at least one CodMovimiento 2 row for the register has Fecha at or after
    ''' FechaHora. Because &gt;= is inclusive, passing the time from BuscarHoraÚltimoCierre matches
    ''' that same row whenever one exists. An exception yields False.
    ''' </summary>
    Function BuscarCierre(ByVal Caja As Integer, ByVal FechaHora As Date) As Boolean
        Try
            InicioCarga.CambiarCursor()
            Dim dbSelectCajaCmd As OleDbDataAdapter
            Dim dbCajaTable As New DataTable
            dbSelectCajaCmd = New OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=? and CodMovimiento=? and Fecha>=?", InicioCarga.dbConnection)
            dbSelectCajaCmd.SelectCommand.Parameters.Clear()
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@NroCaja", OleDbType.Integer).Value = Caja
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@CodMovimiento", OleDbType.Integer).Value = 2
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaHora
            dbCajaTable.Clear()
            dbSelectCajaCmd.Fill(dbCajaTable)
            If dbCajaTable.Rows.Count = 0 Then
                BuscarCierre = False
            Else
                BuscarCierre = True
            End If
            InicioCarga.MOk()
        Catch ex As Exception
            InicioCarga.MOk()
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    Private Sub Motivo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Motivo.KeyDown
        ' Enter moves the cursor from the reason to the amount.
        If e.KeyCode = Keys.Enter Then
            Monto.Focus()
        End If
    End Sub

    Private Sub Motivo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Motivo.TextChanged
    End Sub
    Private Sub cmdCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same effect as Cancelar: the form closes and nothing is saved.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' FechaHora is ByRef. On a normal return, the caller's variable holds the Fecha of the newest
    ''' CodMovimiento 0 row at or after the passed time, or 1/1/2000 when there is none. The result
    ''' is True only when such a row exists. If the query throws, FechaHora keeps its value and
    ''' False is returned.
    ''' </summary>
    Function BuscarInicio(ByVal Caja As Integer, ByRef FechaHora As Date) As Boolean
        Try
            InicioCarga.CambiarCursor()
            Dim dbSelectCajaCmd As OleDbDataAdapter
            Dim dbCajaTable As New DataTable
            ' Descending order makes Rows(0) the newest matching row.
            dbSelectCajaCmd = New OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=? and CodMovimiento=? and Fecha>=? order by fecha Desc", InicioCarga.dbConnection)
            dbSelectCajaCmd.SelectCommand.Parameters.Clear()
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@NroCaja", OleDbType.Integer).Value = Caja
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@CodMovimiento", OleDbType.Integer).Value = 0
            dbSelectCajaCmd.SelectCommand.Parameters.Add("@Fecha", OleDbType.Date).Value = FechaHora
            dbCajaTable.Clear()
            dbSelectCajaCmd.Fill(dbCajaTable)
            If dbCajaTable.Rows.Count > 0 Then
                BuscarInicio = True
                FechaHora = dbCajaTable.Rows(0).Item("Fecha")
            Else
                BuscarInicio = False
                FechaHora = CDate("1/1/2000")
            End If

            InicioCarga.MOk()
        Catch ex As Exception
            InicioCarga.MOk()
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
End Class
