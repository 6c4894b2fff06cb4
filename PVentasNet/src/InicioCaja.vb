' Records the opening cash amount for register NroCaja as a CajaDiaria row with CodMovimiento 0,
' and shows whether the register is started or closed. On load it takes the time of the newest
' CodMovimiento 2 row, then checks for code 2 and code 0 rows from that time on to set the state
' text. The F4 button picks a seller through ItemSel and LoginForm, may open a cash drawer through
' a fiscal printer driver, and then enables saving. Saving inserts a new code 0 row, or, after
' confirmation, updates the one already present since the last code 2 row.
Imports System.Data.OleDb
Public Class InicioCaja
    ''' <summary>
    ''' Starts sorted by NOMBRE, but Vendedor replaces the command text with a filter on Codigo
    ''' before each Fill.
    ''' </summary>
    Private ReadOnly VendedoresdbAdapter As New OleDbDataAdapter("Select * from Vendedores order by NOMBRE", dbConnection)
    Private ReadOnly VendedoresdbDataset As New System.Data.DataSet
    Private ReadOnly VendedoresdbDatatable As New System.Data.DataTable
    Private ReadOnly VendedoresdbDataRow As System.Data.DataRow
    Private ReadOnly Vali As New Validar
    Private cmd As New OleDbCommand
    ''' <summary>
    ''' The date cutoff is built into the SQL when the form is created, so a form left open past
    ''' midnight keeps the earlier day's cutoff. The same holds for the other Pagos queries below.
    ''' </summary>
    Private ReadOnly PagosdbAdapter As New OleDbDataAdapter("Select Pagos.*, TiposDePagos.TiposDePago from (Pagos Left join TiposDePagos on Pagos.CodTipoPago=TiposDePagos.Codigo) where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "# order by Fecha, CodVenta", dbConnection)
    Private ReadOnly PagosdbDataset As New System.Data.DataSet
    Private ReadOnly PagosdbDatatable As New System.Data.DataTable
    Private ReadOnly PagosdbDataRow As DataRow
    Private ReadOnly TPagosdbAdapter As New OleDbDataAdapter("Select * from TiposDePagos order by codigo", dbConnection)
    Private ReadOnly TPagosdbDataset As New System.Data.DataSet
    Private ReadOnly TPagosdbDatatable As New System.Data.DataTable
    Private ReadOnly TPagosdbDataRow As System.Data.DataRow
    Private ReadOnly SumaTotalAdapter As New OleDbDataAdapter("Select sum(Pagos.pago) as Total from Pagos where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", dbConnection)
    Private ReadOnly SumaTotalDataTable As New System.Data.DataTable
    Private ReadOnly TotalVentasAdapter As New OleDbDataAdapter("select distinct codventa from pagos where Pagos.Fecha >= #" & Now.ToString("MM/dd/yyyy") & "#", dbConnection)
    Private ReadOnly TotalVentasDataTable As New System.Data.DataTable
    Private ReadOnly PagosDeudasClientesdbAdapter As OleDbDataAdapter = New OleDbDataAdapter()
    Private ReadOnly PagosDeudasClientesdbDataset As System.Data.DataSet = New System.Data.DataSet()
    Private ReadOnly PagosDeudasClientesdbDatatable As System.Data.DataTable = New System.Data.DataTable()
    Private ReadOnly PagosDeudasClientesdbDataRow As DataRow
    Private ReadOnly SumaDeudasClientesdbAdapter As OleDbDataAdapter = New OleDbDataAdapter()
    Private ReadOnly SumaDeudasClientesdbDataset As System.Data.DataSet = New System.Data.DataSet()
    Private ReadOnly SumaDeudasClientesdbDatatable As System.Data.DataTable = New System.Data.DataTable()
    Private ReadOnly SumaDeudasClientesdbDataRow As DataRow
    Private Total As Decimal
    Private ReadOnly SumaTotal As Decimal
    Private Dia1 As Date = Now.Date
    Private Dia2 As Date = Now.Date
    ''' <summary>
    ''' Model name tables keep an empty entry at index 0, so a model code starting at 1 indexes them
    ''' directly.
    ''' </summary>
    Private ReadOnly ImpreEpson() As String = {"", "TM2000", "TM200", "TM200", "TM200", "TM200", "TM200", "LX300", "FX880"}
    Private ReadOnly ImpreHasar() As String = {"", "HJ20", "H320", "H321", "H322", "HPL8", "HPL1200", "H615", "H715", "HPR4", "H930", "H951"}
    Private ReadOnly ImpreNCR() As String = {"", "NCR2008", "H715", "H615", "TM2000"}
    Private ReadOnly Puertos() As String = {"", "COM1", "COM2", "COM3", "COM4", "COM5"}
    ''' <summary>
    ''' Indexed by Velocidad to get the baud rate, e.g. Velocidad 9 gives 9600 and 14 gives 115200.
    ''' </summary>
    Private ReadOnly Velocidades() As Integer = {0, 75, 110, 150, 300, 600, 1200, 2400, 4800, 9600, 19200, 38400, 57600, 76800, 115200}
    ''' <summary>
    ''' Copied into MontoInicial after each F4 seller selection; nothing shown here assigns it, so
    ''' the box receives 0.
    ''' </summary>
    Private Resto As Decimal = 0
    Private ReadOnly AxPrinterFiscal1 As New AxPelviZo.AxPrinterFiscal

    ''' <summary>
    ''' Aggregates this register's CajaDiaria rows with CodMovimiento &gt;= 0 from FechaHora on.
    ''' Opcion True returns the summed Importe, False the row count. With no matching rows SUM is
    ''' NULL, which becomes 0. On an exception the message is shown and the function returns 0.
    ''' </summary>
    Function BuscarRetiros(ByVal Caja As Integer, ByRef FechaHora As Date, ByVal Opcion As Boolean) As Decimal
        Try
            CambiarCursor()
            Dim CajaDiariadbAdapter As OleDbDataAdapter
            Dim CajaDiariadbDatatable As System.Data.DataTable
            CajaDiariadbDatatable = New System.Data.DataTable
            ' The time is included in the Access date literal, so rows earlier on the same day as
            ' FechaHora are left out.
            CajaDiariadbAdapter = New OleDbDataAdapter("Select sum(Importe) as importe, count(importe) as Cantidad from  CajaDiaria where [NroCaja]=" & Caja & " and [CodMovimiento]>=0 and [Fecha]>=#" & Format(FechaHora, "MM/dd/yyyy HH:mm:ss") & "#", dbConnection)
            CajaDiariadbDatatable.Clear()
            CajaDiariadbAdapter.Fill(CajaDiariadbDatatable)
            If CajaDiariadbDatatable.Rows.Count > 0 Then
                If Opcion Then
                    BuscarRetiros = IIf(IsDBNull(CajaDiariadbDatatable.Rows(0).Item("Importe")), 0, CajaDiariadbDatatable.Rows(0).Item("Importe"))
                Else
                    BuscarRetiros = IIf(IsDBNull(CajaDiariadbDatatable.Rows(0).Item("Cantidad")), 0, CajaDiariadbDatatable.Rows(0).Item("Cantidad"))
                End If
            Else
                ' Only reached if the aggregate returns no row; False converts to 0 for the
                ' Decimal result.
                FechaHora = CDate("1/1/2000")
                BuscarRetiros = False
            End If
            MOk()
        Catch afilexcept As Exception
            MOk()
            MsgBox(afilexcept.Message)
        End Try
    End Function

    Private Sub InicioCaja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.JrBtnNet1.Texto = "Inicio de Caja N° " & NroCaja
        Dim Fecha As Date
        Fecha = BuscarHoraÚltimoCierre(NroCaja)
        ' And does not short-circuit, so BuscarInicio always runs. Because it takes Fecha ByRef,
        ' it replaces Fecha with the newest opening time or the sentinel before the BuscarCierre
        ' call after Or reads it. The result is "Cerrado" when neither a code 2 nor a code 0 row
        ' is found, or when that last check finds a code 2 row.
        If (Not BuscarCierre(NroCaja, Fecha) And Not BuscarInicio(NroCaja, Fecha)) Or BuscarCierre(NroCaja, Fecha) Then
            Me.JrBtnNet18.Texto = "Estado : Cerrado"
        Else
            Me.JrBtnNet18.Texto = "Estado : Iniciado"
        End If
    End Sub

    ''' <summary>
    ''' True when at least one CodMovimiento 2 row has Fecha at or after FechaHora; an exception
    ''' shows a message and returns False.
    ''' </summary>
    Function BuscarCierre(ByVal Caja As Integer, ByVal FechaHora As Date) As Boolean
        Try
            CambiarCursor()
            Dim CajaDiariadbAdapter As OleDbDataAdapter
            Dim CajaDiariadbDatatable As System.Data.DataTable
            CajaDiariadbDatatable = New System.Data.DataTable
            CajaDiariadbAdapter = New OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=" & NroCaja & " and CodMovimiento=" & 2 & " and Fecha>=#" & Format(FechaHora, "MM/dd/yyyy HH:mm:ss") & "#", dbConnection)
            CajaDiariadbDatatable.Clear()
            CajaDiariadbAdapter.Fill(CajaDiariadbDatatable)
            If CajaDiariadbDatatable.Rows.Count = 0 Then
                BuscarCierre = False
            Else
                BuscarCierre = True
            End If
            MOk()
        Catch afilexcept As Exception
            MOk()
            MsgBox(afilexcept.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the Fecha of the newest CodMovimiento 2 row for the register. When there is none it
    ''' returns 1/1/2000, so later "&gt;=" queries over that date cover all the register's rows. An
    ''' exception returns the default Date.
    ''' </summary>
    Function BuscarHoraÚltimoCierre(ByVal Caja As Integer) As Date
        Try
            CambiarCursor()
            Dim CajaDiariadbAdapter As OleDbDataAdapter
            Dim CajaDiariadbDatatable As System.Data.DataTable
            CajaDiariadbDatatable = New System.Data.DataTable
            CajaDiariadbAdapter = New OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=" & Caja & " and [CodMovimiento]=" & 2 & " Order by Fecha desc", dbConnection)
            CajaDiariadbDatatable.Clear()
            CajaDiariadbAdapter.Fill(CajaDiariadbDatatable)
            If CajaDiariadbDatatable.Rows.Count > 0 Then
                BuscarHoraÚltimoCierre = CajaDiariadbDatatable.Rows(0).Item("Fecha")
            Else
                BuscarHoraÚltimoCierre = CDate("1/1/2000")
            End If
            MOk()
        Catch afilexcept As Exception
            MOk()
            MsgBox(afilexcept.Message)
        End Try
    End Function

    Private Sub JRBtnNet4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles JRBtnNet4.Click
        Vendedor()
        ' Runs even when Vendedor exited early, so the amount box is overwritten either way.
        Me.MontoInicial.Text = Resto
    End Sub

    ''' <summary>
    ''' Sel, NroItem and DescripcionItem are shared values reset before ItemSel opens. After the
    ''' dialog the code reads NroItem as the chosen seller code and Salida as whether a choice was
    ''' made.
    ''' </summary>
    Sub Vendedor()
        Try
            Sel = 2
            NroItem = 0
            DescripcionItem = ""
            ' Saving stays disabled until a seller is chosen and the password matches; every early
            ' Exit Sub below leaves it disabled.
            Me.cmdUpdate.Enabled = False
            ' In single-user mode no dialog is shown and seller code 0 is recorded.
            If Not My.MySettings.Default.MonoUsuario Then
                Dim AbreosDlg As New ItemSel
                AbreosDlg.ShowDialog()
                AbreosDlg.Dispose()
                If Salida = False Then
                    Fin = True
                    Exit Sub
                End If
                If Salida Then
                    VendedoresdbDatatable.Clear()
                    VendedoresdbAdapter.SelectCommand.CommandText = "Select * from Vendedores Where Codigo=" & CStr(NroItem)
                    VendedoresdbAdapter.Fill(VendedoresdbDatatable)
                    Try
                        ' Rows(0) throws when no seller has that code; the catch turns this into
                        ' the prompt to add a seller.
                        LoginForm.UsernameTextBox.Text = VendedoresdbDatatable.Rows(0).Item(1).ToString
                    Catch ex As Exception
                        MsgBox("¡Agregue un Vendedor!")
                        Fin = True
                        Exit Sub
                    End Try
                    LoginForm.ShowDialog()
                    ' Columns are read by position: index 1 fills the user name and index 8 is
                    ' compared with the typed password. Reordering the Vendedores columns breaks
                    ' both.
                    If LoginForm.PasswordTextBox.Text <> VendedoresdbDatatable.Rows(0).Item(8) Then
                        MsgBox("¡Contraseña Erronea intente de nuevo!")
                        Exit Sub
                    Else
                        LoginForm.Dispose()
                        Me.JRBtnNet4.Texto = "(F4) Vendedor N°: " & CStr(NroItem) & " " & DescripcionItem
                    End If
                End If
            Else
                NroItem = 0
                DescripcionItem = ""
            End If
            Me.MontoInicial.Focus()
            Me.cmdUpdate.Enabled = True
            Me.cmdCancelar.Enabled = True
            Try
                ' Impresora selects the driver: 1 uses the AxPrinterFiscal control, 2 the HASAR
                ' library, and 3 to 6 do nothing. Errors inside cases 1 and 2 are swallowed, so a
                ' drawer failure never blocks the start of the register.
                If ImprimeTicket = True Then
                    Select Case Impresora
                        Case 1
                            Try
                                CambiarCursor()
                                Me.AxPrinterFiscal1.PortNumber = Puerto
                                Me.AxPrinterFiscal1.BaudRate = Velocidades(Velocidad)
                                Me.AxPrinterFiscal1.MessagesOn = True
                                Respuesta = Me.AxPrinterFiscal1.OpenCashDrawer("1")
                                ' The second drawer is only tried when the first call returned a
                                ' true result.
                                If Respuesta Then Respuesta = Me.AxPrinterFiscal1.OpenCashDrawer("2")
                                MOk()
                            Catch noname As Exception
                            End Try
                        Case 2
                            Try
                                Dim ii As New Guid("267528BE-D4B6-4D35-93F2-A67B56AC7FF9")
                                Dim Hasar As FiscalPrinterLib.HASAR = New FiscalPrinterLib.HASAR
                                ' The configured Modelo is set first, but AutodetectarModelo below
                                ' may replace it from the device.
                                Hasar.Modelo = CType(Modelo, FiscalPrinterLib.ModelosDeImpresoras)
                                Hasar.Puerto = Puerto
                                Hasar.Baudios = Velocidades(Velocidad)
                                Dim fiscalPrinter1 As FiscalPrinterLib.HASAR = Hasar
                                fiscalPrinter1.AutodetectarModelo()
                                ' Comenzar and Finalizar bracket the session; the Finally makes
                                ' sure Finalizar runs even if opening the drawer throws.
                                fiscalPrinter1.Comenzar()
                                Try
                                    fiscalPrinter1.AbrirCajonDeDinero()
                                Finally
                                    fiscalPrinter1.Finalizar()
                                End Try
                            Catch ex As Exception
                            End Try
                        Case 3, 4, 5, 6
                    End Select
                End If
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MontoInicial_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MontoInicial.KeyDown
        ' Enter only moves focus to the save button and does not click it; a hidden button is
        ' skipped.
        If e.KeyCode = Keys.Enter Then
            If cmdUpdate.Visible Then
                Me.cmdUpdate.Focus()
            End If
        End If
    End Sub

    Private Sub MontoInicial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MontoInicial.TextChanged
        ' Runs on every keystroke, so each edit to the amount goes through ValidaDbPesos.
        Vali.ValidaDbPesos(MontoInicial)
    End Sub

    Private Sub cmdUpdate_Click(sender As Object, e As EventArgs) Handles cmdUpdate.Click
        GuardarInicioCaja()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then refuses an empty amount before touching the database.
    ''' </summary>
    Sub GuardarInicioCaja()
        Dim Update As Boolean = False
        Dim Respuesta As MsgBoxResult = MsgBox("Se Guardará el monto de Inicio de caja ¿Continuar?", MsgBoxStyle.YesNo)
        If Respuesta = MsgBoxResult.No Then Exit Sub
        Try
            If Me.MontoInicial.Text <> "" Then
                ' Opened here so the command can run. The Buscar lookups below call Fill, which
                ' leaves an already open connection open.
                dbConnection.Open()
                cmd = New OleDbCommand
                System.Windows.Forms.Application.DoEvents()
                cmd.CommandType = CommandType.Text
                cmd.Connection = dbConnection
                Dim Fecha As Date
                Fecha = BuscarHoraÚltimoCierre(NroCaja)
                ' BuscarInicio takes Fecha ByRef; when it finds an opening row, Fecha becomes that
                ' row's time, which the UPDATE filter then uses.
                If BuscarInicio(NroCaja, Fecha) Then
                    msgAviso("La Caja ya se ha iniciado")
                    ' Closed before the second prompt and reopened only when the user accepts;
                    ' Cancel exits with it closed.
                    dbConnection.Close()
                    Respuesta = MsgBox("Desea Reemlazar el monto inicial", MsgBoxStyle.OkCancel)
                    If Respuesta = MsgBoxResult.Cancel Then
                        Exit Sub
                    Else
                        Update = True
                        dbConnection.Open()
                        ' OleDb binds ? markers by position, so the Parameters.Add order must
                        ' match the order in the SQL text.
                        cmd.CommandText = "UPDATE CajaDiaria SET Motivo=?, CodEmpleado=?, Importe=?  WHERE NroCaja=? and CodMovimiento=? and Fecha>=?"
                        cmd.Parameters.Add("@Motivo", OleDbType.WChar, 100).Value = "Inicio Caja"
                        cmd.Parameters.Add("@CodEmpleado", OleDbType.Integer).Value = NroItem
                        ' The raw text is passed and converted to Currency when the command runs;
                        ' a value that fails conversion ends in the Catch.
                        cmd.Parameters.Add("@Importe", OleDbType.Currency).Value = Me.MontoInicial.Text
                        cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                        cmd.Parameters.Add("@CodMovimiento", OleDbType.Integer).Value = 0
                        ' The filter starts one second before the newest opening time. For an
                        ' opening at 10:00:00, rows from 09:59:59 on match, so that opening row
                        ' and any later code 0 rows get the new amount.
                        cmd.Parameters.Add("@Fecha", OleDbType.[Date]).Value = Fecha.AddSeconds(-1)
                    End If
                Else
                    ' A new row gets the current time and code 0, which is what BuscarInicio and
                    ' BuscarRetiros later find.
                    cmd.CommandText = "INSERT INTO CajaDiaria (Fecha, NroCaja, Motivo, CodEmpleado, Importe, CodMovimiento) VALUES (?, ?, ?, ?, ?, ?)"
                    cmd.Parameters.Add("@Fecha", OleDbType.[Date]).Value = Now
                    cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja
                    cmd.Parameters.Add("@Motivo", OleDbType.WChar, 100).Value = "Inicio Caja"
                    cmd.Parameters.Add("@CodEmpleado", OleDbType.Integer).Value = NroItem
                    cmd.Parameters.Add("@Importe", OleDbType.Currency).Value = Me.MontoInicial.Text
                    cmd.Parameters.Add("@CodMovimiento", OleDbType.Integer).Value = 0
                End If
                cmd.ExecuteNonQuery()
                If Update Then
                    msgAviso("Se ha Modificado el monto de inicio de Caja")
                Else
                    msgAviso("Se ha guardado el monto de inicio de Caja")
                End If
                dbConnection.Close()
                Me.cmdCancelar.Focus()
            Else
                msgAviso("Agregue el monto de Inicio")
            End If
        Catch ex As Exception
            ' Any failure, including the conversion of Importe, closes the shared connection
            ' before the message is shown.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Searches code 0 rows from FechaHora on, newest first. When found it returns True and sets
    ''' FechaHora to the newest row's Fecha; otherwise it returns False and sets FechaHora to
    ''' 1/1/2000. On an exception FechaHora is left unchanged and the result is False.
    ''' </summary>
    Function BuscarInicio(ByVal Caja As Integer, ByRef FechaHora As Date) As Boolean
        Try
            CambiarCursor()
            Dim CajaDiariadbAdapter As OleDbDataAdapter
            Dim CajaDiariadbDatatable As System.Data.DataTable
            CajaDiariadbDatatable = New System.Data.DataTable
            CajaDiariadbAdapter = New OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=" & NroCaja & " and CodMovimiento=" & 0 & " and Fecha>=#" & Format(FechaHora, "MM/dd/yyyy HH:mm:ss") & "# order by fecha Desc", dbConnection)
            CajaDiariadbDatatable.Clear()
            CajaDiariadbAdapter.Fill(CajaDiariadbDatatable)
            If CajaDiariadbDatatable.Rows.Count > 0 Then
                BuscarInicio = True
                FechaHora = CajaDiariadbDatatable.Rows(0).Item("Fecha")
            Else
                BuscarInicio = False
                FechaHora = CDate("1/1/2000")
            End If
            MOk()
        Catch afilexcept As Exception
            MOk()
            MsgBox(afilexcept.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs the same query as BuscarHoraÚltimoCierre and returns the same newest code 2 time or the
    ''' 1/1/2000 sentinel.
    ''' </summary>
    Function BuscarHoraCierre(ByVal Caja As Integer) As Date
        Try
            CambiarCursor()
            Dim CajaDiariadbAdapter As OleDbDataAdapter
            Dim CajaDiariadbDatatable As System.Data.DataTable
            CajaDiariadbDatatable = New System.Data.DataTable
            CajaDiariadbAdapter = New OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=" & Caja & " and [CodMovimiento]=" & 2 & " Order by Fecha Desc", dbConnection)
            CajaDiariadbDatatable.Clear()
            CajaDiariadbAdapter.Fill(CajaDiariadbDatatable)
            If CajaDiariadbDatatable.Rows.Count > 0 Then
                BuscarHoraCierre = CajaDiariadbDatatable.Rows(0).Item("Fecha")
            Else
                BuscarHoraCierre = CDate("1/1/2000")
            End If
            MOk()
        Catch afilexcept As Exception
            MOk()
            MsgBox(afilexcept.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes without saving; an amount already typed but not saved is discarded.
    ''' </summary>
    Private Sub cmdCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub JrBtnNet1_Click(sender As System.Object, e As System.EventArgs) Handles JrBtnNet1.Click

    End Sub
End Class
