' Lets the user view and edit per-installation options: tax-label names, a receipt number, zone
' percentage, price format, dollar rate, user level and single-user mode, plus two per-register
' flags kept in the ConfiguracionCaja table. Most controls write straight to My.MySettings.Default
' and save at once from their change events, so there is no separate apply step. The two database
' flags take another path: Load reads the row whose NroCaja matches InicioCarga.NroCaja into
' InicioCarga fields and ticks the checkboxes, and each checkbox handler refills the shared table,
' then updates that row or inserts one if missing. Setting a control in Load raises its change
' handler when the value differs, so opening the form can re-save a setting or rewrite a database
' flag it has just read.
Imports System.Data.OleDb
Public Class ConfiguracionRegionalyGeneral
    ''' <summary>
    ''' Reads every row of ConfiguracionCaja through the shared connection from InicioCarga; Load
    ''' and both flag handlers fill the same table through it, clearing the table first so rows are
    ''' not appended twice.
    ''' </summary>
    Private ReadOnly ConfiguracionCajadbAdapter As OleDbDataAdapter = New OleDbDataAdapter("select * from ConfiguracionCaja", InicioCarga.dbConnection)
    Private ReadOnly ConfiguracionCajadbDataset As DataSet = New DataSet
    ''' <summary>
    ''' Shared by Load and the two flag handlers; each refills it and sets the NroCaja key again
    ''' before searching, so its contents only reflect the last read.
    ''' </summary>
    Private ReadOnly ConfiguracionCajadbDataTable As DataTable = New DataTable
    ''' <summary>
    ''' Holds the row found for the current register, or Nothing when the table has none; the flag
    ''' handlers choose between INSERT and UPDATE from it.
    ''' </summary>
    Private ConfiguracionCajadbDataRow As DataRow
    ''' <summary>
    ''' Reused for every INSERT and UPDATE; its parameters are cleared before each use so values
    ''' from an earlier statement are not carried over.
    ''' </summary>
    Private ReadOnly cmd As OleDbCommand = New OleDbCommand

    Private Sub ConfiguraciónRegional_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Blank names are replaced before saving. For example, choosing RadioButton3 and erasing
        ' DenominIVA stores an empty IVA through the TextChanged handler, and closing turns it
        ' back into "IVA".
        If My.MySettings.Default.IVA = "" Then My.MySettings.Default.IVA = "IVA"
        If My.MySettings.Default.IT = "" Then My.MySettings.Default.IT = "CUIT"
        If My.MySettings.Default.NCF = "" Then My.MySettings.Default.NCF = "0000"
        ' Nivel and MonoUsuario are saved here as well as in their own handlers, so the values on
        ' screen at closing are the ones kept.
        My.MySettings.Default.Nivel = Nivel.SelectedIndex
        My.MySettings.Default.MonoUsuario = MonoUsuario.Checked
        My.MySettings.Default.Save()
    End Sub

    Private Sub ConfiguraciónRegional_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PreciosSinDecimales.Checked = My.MySettings.Default.PreciosSinDecimales
        PorcetajeZona.Text = My.MySettings.Default.PorcentajeZona
        Dim DenominaIVA As String = My.MySettings.Default.IVA

        ' Known names tick their fixed radio button, and any other stored value goes to the
        ' free-text box. The text is set before RadioButton3 is ticked because
        ' DenominIVA_TextChanged stores only while RadioButton3 is checked, and RadioButton3's
        ' handler then reads the filled box, so the custom name survives instead of becoming
        ' "IVA".
        Select Case DenominaIVA
            Case "IVA"
                Me.RadioButton1.Checked = True
            Case "IGV"
                Me.RadioButton2.Checked = True
            Case Else
                Me.DenominIVA.Text = My.MySettings.Default.IVA
                Me.RadioButton3.Checked = True
        End Select
        Dim Denominais As String = My.MySettings.Default.IT

        ' Same pattern as the IVA choice: IdentTribut is filled before RadioButton4 is ticked, so
        ' its handler keeps the custom value rather than falling back to "CUIT".
        Select Case Denominais
            Case "CUIT"
                Me.RadioButton6.Checked = True
            Case "CIF"
                Me.RadioButton5.Checked = True
            Case Else
                Me.IdentTribut.Text = My.MySettings.Default.IT
                Me.RadioButton4.Checked = True
        End Select

        ' An empty NCF is reset to "0000" and saved before being shown in NumeroComprobante, whose
        ' TextChanged handler then stores the text again.
        If My.MySettings.Default.NCF = "" Then
            My.MySettings.Default.NCF = "0000"
            My.MySettings.Default.Save()
        End If
        NumeroComprobante.Text = My.MySettings.Default.NCF
        ConfiguracionCajadbDataTable.Clear()
        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
        ' With no rows in ConfiguracionCaja, the InicioCarga fields and both checkboxes keep their
        ' prior values.
        If ConfiguracionCajadbDataTable.Rows.Count <> 0 Then
            ' creamos clave primaria para la tabla
            Dim NotasKey(1) As DataColumn
            ' NroCaja is made the key so Rows.Find can look up the current register by
            ' InicioCarga.NroCaja; Find returns Nothing when no row matches.
            NotasKey(0) = ConfiguracionCajadbDataTable.Columns.Item("NroCaja")
            ConfiguracionCajadbDataTable.PrimaryKey = NotasKey
            With ConfiguracionCajadbDataTable.Rows
                ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)
            End With
            If IsNothing(ConfiguracionCajadbDataRow) Then
            Else
                ' Each column falls back to a default when the database holds DBNull. For example,
                ' NroVenta reads as 1 and NomVendedor as an empty string for a row inserted by a
                ' flag handler with only NroCaja and one flag, if the table leaves the other
                ' columns null. IIf evaluates both branches before choosing one.
                InicioCarga.ModoImpresion = IIf(IsDBNull(ConfiguracionCajadbDataRow("ModoImpresion")), 0, ConfiguracionCajadbDataRow("ModoImpresion"))
                InicioCarga.TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow("TipoDocImpreso"))
                InicioCarga.NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("NomDocImpreso")), "", ConfiguracionCajadbDataRow("NomDocImpreso"))
                InicioCarga.NroCodVendedor = IIf(IsDBNull(ConfiguracionCajadbDataRow("NroVendedor")), 0, ConfiguracionCajadbDataRow("NroVendedor"))
                InicioCarga.NomVendedor = IIf(IsDBNull(ConfiguracionCajadbDataRow("NomVendedor")), "", ConfiguracionCajadbDataRow("NomVendedor"))
                InicioCarga.NroVenta = IIf(IsDBNull(ConfiguracionCajadbDataRow("NroVenta")), 1, ConfiguracionCajadbDataRow("NroVenta"))
                InicioCarga.FechaNroVenta = IIf(IsDBNull(ConfiguracionCajadbDataRow("FechaVenta")), "1/1/2014", ConfiguracionCajadbDataRow("FechaVenta"))
                InicioCarga.ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeTicket")), 0, ConfiguracionCajadbDataRow("ImprimeTicket"))
                InicioCarga.ActualizaStock = IIf(IsDBNull(ConfiguracionCajadbDataRow("ActualizarStock")), 0, ConfiguracionCajadbDataRow("ActualizarStock"))
                InicioCarga.ActualizaPrecios = IIf(IsDBNull(ConfiguracionCajadbDataRow("ActualizarPrecios")), 0, ConfiguracionCajadbDataRow("ActualizarPrecios"))
                ' Ticking the checkboxes here raises their CheckedChanged handlers when the state
                ' changes, and those handlers write the same value back to the database.
                If InicioCarga.ActualizaPrecios = True Then
                    ActualizarCostosyPrecios.Checked = True
                Else
                    ActualizarCostosyPrecios.Checked = False
                End If
                If InicioCarga.ActualizaStock = True Then
                    ActualizarStock.Checked = True
                Else
                    ActualizarStock.Checked = False
                End If
            End If
        End If
        ' Setting Nivel.SelectedIndex raises Nivel_SelectedIndexChanged when the index changes,
        ' which also sets InicioCarga.NU and the form caption.
        PreciosEnDolares.Checked = My.MySettings.Default.PreciosEnDolares
        USDolar.Text = My.MySettings.Default.USADolares
        Nivel.SelectedIndex = My.MySettings.Default.Nivel
        MonoUsuario.Checked = My.MySettings.Default.MonoUsuario
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Only the ticked button changes IVA; the button being unticked just saves the current
        ' value again.
        If RadioButton1.Checked = True Then My.MySettings.Default.IVA = "IVA"
        My.MySettings.Default.Save()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then My.MySettings.Default.IVA = "IGV"
        My.MySettings.Default.Save()
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            ' An empty custom box falls back to "IVA", so the setting is not left blank when this
            ' button is chosen.
            If Me.DenominIVA.Text = "" Then
                My.MySettings.Default.IVA = "IVA"
            Else
                My.MySettings.Default.IVA = DenominIVA.Text
            End If
        End If
        My.MySettings.Default.Save()
    End Sub

    Private Sub DenominIVA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DenominIVA.KeyPress
        ' KeyPress runs before the typed character reaches the box, so this stores the text as it
        ' was; DenominIVA_TextChanged then stores the updated text.
        If RadioButton3.Checked = True Then My.MySettings.Default.IVA = DenominIVA.Text
        My.MySettings.Default.Save()
    End Sub

    Private Sub DenominIVA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DenominIVA.TextChanged
        ' Storing only while RadioButton3 is checked keeps text typed into the box from replacing
        ' IVA or IGV chosen with the other buttons.
        If RadioButton3.Checked = True Then My.MySettings.Default.IVA = DenominIVA.Text
        My.MySettings.Default.Save()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Settings are saved here before closing; FormClosed then fills blank names and saves once
        ' more.
        My.MySettings.Default.Save()
        Me.Close()
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = True Then My.MySettings.Default.IT = "CUIT"
        My.MySettings.Default.Save()
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then My.MySettings.Default.IT = "CIF"
        My.MySettings.Default.Save()
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            ' Same fallback as RadioButton3: an empty box stores "CUIT".
            If IdentTribut.Text = "" Then
                My.MySettings.Default.IT = "CUIT"
            Else
                My.MySettings.Default.IT = IdentTribut.Text
            End If
        End If
        My.MySettings.Default.Save()
    End Sub

    Private Sub IdentTribut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IdentTribut.KeyPress
        If RadioButton4.Checked = True Then My.MySettings.Default.IT = IdentTribut.Text
        My.MySettings.Default.Save()
    End Sub

    Private Sub IdentTribut_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IdentTribut.TextChanged
        ' Stored only while RadioButton4 is checked, matching the DenominIVA pair.
        If RadioButton4.Checked = True Then My.MySettings.Default.IT = IdentTribut.Text
        My.MySettings.Default.Save()
    End Sub

    Private Sub NumeroComprobante_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NumeroComprobante.KeyPress
        ' NCF has no radio guard: every edit of NumeroComprobante is stored, including an empty
        ' text, which FormClosed and Load later turn into "0000".
        My.MySettings.Default.NCF = NumeroComprobante.Text
        My.MySettings.Default.Save()
    End Sub

    Private Sub NumeroComprobante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumeroComprobante.TextChanged
        My.MySettings.Default.NCF = NumeroComprobante.Text
        My.MySettings.Default.Save()
    End Sub

    Private Sub ActualizarCostosyPrecios_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActualizarCostosyPrecios.CheckedChanged

        ' OK4 ends the loop once the database write succeeds. i counts attempts, so the first
        ' failure is retried silently and only later ones ask the user.
        Dim OK4 As Boolean = False
        Dim i = 0
        Do
            Try
                i += 1
                ' InicioCarga.ActualizaPrecios is set before the database write, so it keeps the
                ' new value even if the user gives up after an error.
                If ActualizarCostosyPrecios.Checked = True Then
                    InicioCarga.ActualizaPrecios = True
                Else InicioCarga.ActualizaPrecios = False
                End If
                ' Leemos la base y la actualizamos
                ConfiguracionCajadbDataTable.Clear()
                ' The table is refilled on every attempt, so the choice between INSERT and UPDATE
                ' reflects the current database, not the copy read by Load.
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                ' creamos clave primaria para la tabla
                Dim NotasKey(1) As DataColumn
                NotasKey(0) = ConfiguracionCajadbDataTable.Columns.Item("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = NotasKey
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)
                End With
                InicioCarga.DoEvents()
                ' No row exists for this register yet, so a new row is inserted with only NroCaja
                ' and the flag, and the other columns get whatever the table supplies.
                If IsNothing(ConfiguracionCajadbDataRow) Then

                    ConfiguracionCajadbDataset.Clear()
                    Me.cmd.CommandType = CommandType.Text
                    Me.cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ActualizarPrecios) VALUES (?,?)"
                    Me.cmd.Parameters.Clear()
                    ' OleDb binds ? placeholders by position, not by name, so parameters are added
                    ' in the order NroCaja, then ActualizarPrecios, to match the VALUES list.
                    Me.cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = InicioCarga.NroCaja
                    Me.cmd.Parameters.Add("@ActualizarPrecios", OleDbType.Boolean).Value = InicioCarga.ActualizaPrecios
                    Me.cmd.Connection = InicioCarga.dbConnection
                    ' The connection is opened only around ExecuteNonQuery; Fill opens and closes
                    ' it by itself when it is closed.
                    InicioCarga.dbConnection.Open()
                    Me.cmd.ExecuteNonQuery()
                    InicioCarga.dbConnection.Close()
                    Me.ConfiguracionCajadbDataTable.Clear()
                    Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
                Else
                    ConfiguracionCajadbDataset.Clear()
                    Me.cmd.CommandType = CommandType.Text
                    Me.cmd.CommandText = "UPDATE ConfiguracionCaja SET ActualizarPrecios= ? where NroCaja= ? "
                    Me.cmd.Parameters.Clear()
                    ' For the UPDATE, the flag is added first because its ? comes before the one
                    ' in the WHERE clause.
                    Me.cmd.Parameters.Add("@ActualizarPrecios", OleDbType.Boolean).Value = InicioCarga.ActualizaPrecios
                    Me.cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = InicioCarga.NroCaja
                    Me.cmd.Connection = InicioCarga.dbConnection
                    InicioCarga.dbConnection.Open()
                    Me.cmd.ExecuteNonQuery()
                    InicioCarga.dbConnection.Close()
                    Me.ConfiguracionCajadbDataTable.Clear()
                    Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
                End If
                InicioCarga.DoEvents()
                OK4 = True
            Catch ex As Exception
                OK4 = False
                ' Closing here keeps the next attempt's Open from failing on a connection left
                ' open by the failed command.
                InicioCarga.dbConnection.Close()
                ' Example: attempt 1 fails and loops at once. Attempt 2 fails, shows the error
                ' text and asks; Yes starts attempt 3, while No leaves the handler with the
                ' database unchanged and the checkbox still showing the new state.
                If i >= 2 Then
                    MsgBox(ex.Message)
                    Dim CameBackError4 As MsgBoxResult = MsgBox("Error al Guardar opcion de actualizar Precios, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If CameBackError4 = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            End Try
        Loop While OK4 = False

    End Sub

    Private Sub ActualizarStock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActualizarStock.CheckedChanged
        ' Same read-then-INSERT-or-UPDATE retry loop as ActualizarCostosyPrecios_CheckedChanged,
        ' writing the ActualizarStock column and InicioCarga.ActualizaStock instead.
        Dim OK3 As Boolean = False
        Dim i = 0
        Do
            Try
                i += 1
                If ActualizarStock.Checked = True Then
                    InicioCarga.ActualizaStock = True
                Else InicioCarga.ActualizaStock = False
                End If
                ' Leemos la base y la actualizamos
                ConfiguracionCajadbDataTable.Clear()
                ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

                ' creamos clave primaria para la tabla
                Dim NotasKey(1) As DataColumn
                NotasKey(0) = ConfiguracionCajadbDataTable.Columns.Item("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = NotasKey
                With ConfiguracionCajadbDataTable.Rows
                    ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)
                End With
                InicioCarga.DoEvents()
                If IsNothing(ConfiguracionCajadbDataRow) Then

                    ConfiguracionCajadbDataset.Clear()
                    Me.cmd.CommandType = CommandType.Text
                    ' Parameter order follows the ? order: NroCaja, then ActualizarStock.
                    Me.cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ActualizarStock) VALUES (?,?)"
                    Me.cmd.Parameters.Clear()
                    Me.cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = InicioCarga.NroCaja
                    Me.cmd.Parameters.Add("@ActualizarStock", OleDbType.Boolean).Value = InicioCarga.ActualizaStock
                    Me.cmd.Connection = InicioCarga.dbConnection
                    InicioCarga.dbConnection.Open()
                    Me.cmd.ExecuteNonQuery()
                    InicioCarga.dbConnection.Close()
                    Me.ConfiguracionCajadbDataTable.Clear()
                    Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
                Else
                    ConfiguracionCajadbDataset.Clear()
                    Me.cmd.CommandType = CommandType.Text
                    ' Flag first, key second, matching the SET and WHERE order of the
                    ' placeholders.
                    Me.cmd.CommandText = "UPDATE ConfiguracionCaja SET ActualizarStock= ? where NroCaja= ? "
                    Me.cmd.Parameters.Clear()
                    Me.cmd.Parameters.Add("@ActualizarStock", OleDbType.Boolean).Value = InicioCarga.ActualizaStock
                    Me.cmd.Parameters.Add("@NroCaja", OleDbType.Integer).Value = InicioCarga.NroCaja
                    Me.cmd.Connection = InicioCarga.dbConnection
                    InicioCarga.dbConnection.Open()
                    Me.cmd.ExecuteNonQuery()
                    InicioCarga.dbConnection.Close()
                    Me.ConfiguracionCajadbDataTable.Clear()
                    Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
                End If
                InicioCarga.DoEvents()
                OK3 = True
            Catch ex As Exception
                OK3 = False
                InicioCarga.dbConnection.Close()
                ' From the second failed attempt on, the user chooses between retrying and
                ' leaving; the first failure is retried without a message.
                If i >= 2 Then
                    MsgBox(ex.Message)
                    Dim CameBackError3 As MsgBoxResult = MsgBox("Error al Guardar opcion de actualizar Stock, ¿Reintentar?", MsgBoxStyle.YesNo)
                    If CameBackError3 = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            End Try
        Loop While OK3 = False
    End Sub

    Private Sub PorcetajeZona_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorcetajeZona.TextChanged
        ' Stored as typed text; Button1_Click shows how it is read back as a number.
        My.MySettings.Default.PorcentajeZona = PorcetajeZona.Text
        My.MySettings.Default.Save()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Turns the percentage into a multiplier. Spaces become 0 and a comma becomes a point
        ' before Val, so "10,5" gives 10.5 and the box shows 1.105. Val stops at the first
        ' character it cannot read, so "abc" counts as 0 and shows 1.
        MsgBox(1 + Val(My.MySettings.Default.PorcentajeZona.Replace(" ", "0").Replace(",", ".")) / 100)
    End Sub

    Private Sub PreciosSinDecimales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreciosSinDecimales.CheckedChanged
        If PreciosSinDecimales.Checked = True Then
            My.MySettings.Default.PreciosSinDecimales = True
        Else
            My.MySettings.Default.PreciosSinDecimales = False
        End If
        ' InicioCarga.D and InicioCarga.Formato are both taken from the stored setting in one
        ' place, so they stay paired. This runs only when the checkbox changes, so Load updates
        ' them only if the stored value differs from the checkbox's initial state.
        If My.MySettings.Default.PreciosSinDecimales = True Then
            InicioCarga.D = 0
            InicioCarga.Formato = "'##0'"
        Else
            InicioCarga.D = 2
            InicioCarga.Formato = "'##0.00'"
        End If
        My.MySettings.Default.Save()
    End Sub

    Private Sub PreciosEnDolares_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreciosEnDolares.CheckedChanged
        If PreciosEnDolares.Checked = True Then
            My.MySettings.Default.PreciosEnDolares = True
        Else
            My.MySettings.Default.PreciosEnDolares = False
        End If
        My.MySettings.Default.Save()
    End Sub

    Private Sub USDolar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USDolar.TextChanged
        ' Any exception from storing or saving the text is swallowed, so typing in the box never
        ' raises an error.
        Try
            My.MySettings.Default.USADolares = USDolar.Text
            My.MySettings.Default.Save()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub Nivel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nivel.SelectedIndexChanged
        My.MySettings.Default.Nivel = Nivel.SelectedIndex
        My.MySettings.Default.Save()
        ' The index is mapped to a level name; anything outside 0 to 2, including -1 when nothing
        ' is selected, counts as "Básico".
        Select Case My.MySettings.Default.Nivel
            Case 0
                InicioCarga.NU = "Básico"
            Case 1
                InicioCarga.NU = "Medio"
            Case 2
                InicioCarga.NU = "Alto"
            Case Else
                InicioCarga.NU = "Básico"
        End Select
        ' Rebuilds this form's caption from the application version, register number, level name
        ' and InicioCarga.PathArchivo.
        Text = String.Format("PVentasNet Versión {0}", My.Application.Info.Version.ToString) + "   Caja N°:" + CStr(InicioCarga.NroCaja) + "     Nivel Usuario : " + InicioCarga.NU + "    Dirección Base de Datos: " + InicioCarga.PathArchivo
    End Sub

    Private Sub MonoUsuario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonoUsuario.CheckedChanged
        ' The same value is written again by FormClosed.
        My.MySettings.Default.MonoUsuario = MonoUsuario.Checked
        My.MySettings.Default.Save()
    End Sub

    Private Sub MultiUsuario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiUsuario.CheckedChanged
        ' Stores MonoUsuario's state, not this control's, so the setting is the same whichever
        ' control raises the change; only this handler shows the restart notice.
        My.MySettings.Default.MonoUsuario = MonoUsuario.Checked
        My.MySettings.Default.Save()
        MsgBox("¡se debe Reiniciar el Sistema para que tome efecto!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
    End Sub


End Class
