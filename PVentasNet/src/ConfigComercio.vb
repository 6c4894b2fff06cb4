' Maintains one store-configuration record in the ConfigComercio table through a single form with
' three modes held in ABMSel: 0 views, 1 inserts and 2 updates. On load the form reads the table
' and goes straight into insert mode if it is empty, or into update mode otherwise. Grabar writes
' the text boxes with a parameterised INSERT or UPDATE and then returns to view mode.
' CargarConfigComercio is the one routine that copies the stored row into the boxes. The CondIVA
' box drives a lookup in IVAVendedor whose second column is shown in Label5.
Imports System.Data.OleDb

Public Class ConfigComercio

    ''' <summary>
    ''' Mode read by Grabar: 0 writes nothing, 1 is set by Nuevo for an INSERT and 2 by Modificar
    ''' for an UPDATE.
    ''' </summary>
    Dim ABMSel As Byte

    Dim vali As New Validar
    ''' <summary>
    ''' True while the boxes are editable; Teclas turns Enter into Tab only when it is set.
    ''' </summary>
    Dim ModoEdicion As Boolean


    Dim Res As Boolean
    ''' <summary>
    ''' Rows come back sorted by RazonSocial, so the Rows(0) taken in CargarConfigComercio is the
    ''' first row in that order when more than one exists.
    ''' </summary>
    Dim ConfigComerciodbAdapter As New OleDbDataAdapter("Select * from ConfigComercio order by RazonSocial", dbConnection)
    Dim ConfigComerciodbDataset As New DataSet()
    ''' <summary>
    ''' Working copy that is cleared and refilled before each read, so it reflects the database
    ''' rather than an earlier load.
    ''' </summary>
    Dim ConfigComerciodbDatatable As New DataTable()
    Private ConfigComerciodbDataRow As DataRow

    Dim IVAVendedordbAdapter As New OleDbDataAdapter("Select * from IVAVendedor order by Codigo", dbConnection)
    Dim IVAVendedordbDataset As New DataSet()
    Dim IVAVendedordbDatatable As New DataTable()
    Private IVAVendedordbDataRow As DataRow

    ''' <summary>
    ''' One command shared by Grabar and CmdDelete_Click; each sets CommandText and Connection
    ''' before running it, and Grabar clears Parameters so earlier values don't carry over.
    ''' </summary>
    Dim cmd As New OleDbCommand()

    Private Sub CmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModif.Click
        Modificar()
    End Sub

    ''' <summary>
    ''' Switches to update mode over the existing row: it hides the browse buttons, shows save and
    ''' cancel, unlocks every box and enables the CondIVA picker; nothing is written until Grabar
    ''' runs with ABMSel 2.
    ''' </summary>
    Sub Modificar()
        ModoEdicion = True
        Button6.Enabled = True
        ABMSel = 2
        cmdAdd.Visible = False
        cmdModif.Visible = False
        cmdDelete.Visible = False
        cmdClose.Visible = False
        cmdUpdate.Visible = True
        cmdRefresh.Visible = True
        RazonSocialTextBox.ReadOnly = False
        DireccionTextBox.ReadOnly = False
        LocalidadTextBox.ReadOnly = False
        ProvinciaTextBox.ReadOnly = False
        CodPostalTextBox.ReadOnly = False
        TelefonoTextBox.ReadOnly = False
        CondIVATextBox.ReadOnly = False
        NroDeCUITTextBox.ReadOnly = False
        NroIngresosBrutosTextBox.ReadOnly = False
        EmailTextBox.ReadOnly = False
        SucursalTextBox.ReadOnly = False
        RazonSocialTextBox.Focus()
    End Sub

    Private Sub ConfigComercio_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub ConfigComercio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Teclas(e.KeyCode)
    End Sub

    Private Sub ConfigComercio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' The record is shown in the boxes first, before any mode switch below.
            ConfigComerciodbAdapter.FillSchema(ConfigComerciodbDataset, SchemaType.Source, "ConfigComercio")
            ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
            CargarConfigComercio()

            IVAVendedordbAdapter.FillSchema(IVAVendedordbDataset, SchemaType.Source, "IVAVendedor")
            IVAVendedordbAdapter.Fill(IVAVendedordbDatatable)

            ' The captions take their tax names from application settings instead of fixed text.
            CondIVALabel.Text = "Cond. " & My.MySettings.Default.IVA & ":"
            NroDeCUITLabel.Text = "Nro De " & My.MySettings.Default.IT & ":"

            ' Refilled so the count reflects the database right now: 0 rows opens insert mode, any
            ' other count opens update mode, so the form opens editable unless an exception stops
            ' Load.
            ConfigComerciodbDatatable.Clear()
            ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)

            If ConfigComerciodbDatatable.Rows().Count = 0 Then
                Nuevo()
            Else
                Modificar()
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message())
        End Try
    End Sub

    Private Sub CmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Nuevo()
    End Sub

    ''' <summary>
    ''' Enters insert mode only when the table is empty; if a row exists, the only effect is
    ''' enabling Button6, so this path never adds a second row.
    ''' </summary>
    Sub Nuevo()
        Button6.Enabled = True
        ConfigComerciodbDatatable.Clear()
        ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
        ' Count serves as a Boolean here: any nonzero count, such as 1, is True and falls into the
        ' empty branch.
        If ConfigComerciodbDatatable.Rows().Count Then
        Else
            ModoEdicion = True

            ABMSel = 1
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            RazonSocialTextBox.ReadOnly = False
            DireccionTextBox.ReadOnly = False
            LocalidadTextBox.ReadOnly = False
            ProvinciaTextBox.ReadOnly = False
            CodPostalTextBox.ReadOnly = False

            TelefonoTextBox.ReadOnly = False
            CondIVATextBox.ReadOnly = False
            NroDeCUITTextBox.ReadOnly = False
            NroIngresosBrutosTextBox.ReadOnly = False
            EmailTextBox.ReadOnly = False

            SucursalTextBox.ReadOnly = False



            RazonSocialTextBox.Focus()
        End If
    End Sub

    Private Sub CmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        ' An error jumps to L0 and is shown as a message, and the remaining resets are skipped.
        On Error GoTo L0

        ' Returning ABMSel to 0 means a later Grabar, such as from Salir, writes nothing.
        ModoEdicion = False

        ABMSel = 0
        Button6.Enabled = False
        dbConnection.Close()
        cmdAdd.Visible = True
        cmdModif.Visible = True
        cmdDelete.Visible = True
        cmdClose.Visible = True
        cmdUpdate.Visible = False
        cmdRefresh.Visible = False
        RazonSocialTextBox.ReadOnly = True
        DireccionTextBox.ReadOnly = True
        LocalidadTextBox.ReadOnly = True
        ProvinciaTextBox.ReadOnly = True
        CodPostalTextBox.ReadOnly = True


        TelefonoTextBox.ReadOnly = True
        CondIVATextBox.ReadOnly = True
        NroDeCUITTextBox.ReadOnly = True
        NroIngresosBrutosTextBox.ReadOnly = True
        EmailTextBox.ReadOnly = True

        SucursalTextBox.ReadOnly = True
        ' The stored data is shown again, so unsaved edits are dropped.
        CargarConfigComercio()

        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        Grabar()
    End Sub

    ''' <summary>
    ''' Writes according to ABMSel and then returns to view mode; a failed INSERT or UPDATE is
    ''' reported by its inner Catch, so the reset below still runs and edit mode ends even though
    ''' nothing was saved.
    ''' </summary>
    Sub Grabar()

        Try

            cmd.CommandType = System.Data.CommandType.Text

            Select Case ABMSel
                Case 1
                    Try
                        ' OleDb binds ? placeholders by position, not by the @ names, so the Add
                        ' calls must follow this column list exactly, with the twelfth value going
                        ' to DigitosInicioCodLocal.
                        cmd.CommandText = "INSERT INTO ConfigComercio (RazonSocial, Direccion, Localidad, Provincia, CodPostal, Telefono, CondIVA, NroDeCUIT, NroIngresosBrutos, Email, Sucursal, DigitosInicioCodLocal) VALUES (?,?,?,?,?,?,?,?,?,?,?,?)"
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@RazonSocial", OleDbType.WChar, 250).Value = RazonSocialTextBox.Text
                        cmd.Parameters.Add("@Direccion", OleDbType.WChar, 250).Value = DireccionTextBox.Text
                        cmd.Parameters.Add("@Localidad", OleDbType.WChar, 250).Value = LocalidadTextBox.Text
                        cmd.Parameters.Add("@Provincia", OleDbType.WChar, 250).Value = ProvinciaTextBox.Text
                        cmd.Parameters.Add("@CodPostal", OleDbType.WChar, 250).Value = CodPostalTextBox.Text

                        cmd.Parameters.Add("@Telefono", OleDbType.WChar, 250).Value = TelefonoTextBox.Text
                        ' The text is converted to a one-byte unsigned value when the command
                        ' runs; text that cannot become a byte, such as an empty box or 300, makes
                        ' the command fail and lands in the Catch.
                        cmd.Parameters.Add("@CondIVA", OleDbType.UnsignedTinyInt).Value = CondIVATextBox.Text
                        cmd.Parameters.Add("@NroCUIT", OleDbType.WChar, 250).Value = NroDeCUITTextBox.Text
                        cmd.Parameters.Add("@NroIngresosBrutos", OleDbType.WChar, 250).Value = NroIngresosBrutosTextBox.Text
                        cmd.Parameters.Add("@Email", OleDbType.WChar, 250).Value = EmailTextBox.Text

                        cmd.Parameters.Add("@Sucursal", OleDbType.WChar, 250).Value = SucursalTextBox.Text
                        ' This fixed value is written only on insert, because the UPDATE below
                        ' leaves the column untouched.
                        cmd.Parameters.Add("@DigitosInicioCodLocal", OleDbType.WChar, 4).Value = "24"



                        cmd.Connection = dbConnection
                        ' The connection is opened just for this command and is closed both after
                        ' success and in the Catch.
                        dbConnection.Open()
                        cmd.ExecuteNonQuery()
                        dbConnection.Close()

                    Catch ex As System.Exception
                        dbConnection.Close()
                        MsgBox("¡No se Guardaron Datos!")

                    End Try

                Case 2
                    Try
                        ' With no WHERE clause, every row in ConfigComercio receives these values;
                        ' the eleven parameters again must match the placeholder order.
                        cmd.CommandText = "UPDATE ConfigComercio SET RazonSocial = ? , Direccion= ? , Localidad= ? , Provincia= ? , CodPostal= ? , Telefono= ? , CondIVA= ?, NroDeCUIT= ?, NroIngresosBrutos= ? , Email= ?, Sucursal= ? "
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@RazonSocial", OleDbType.WChar, 250).Value = RazonSocialTextBox.Text
                        cmd.Parameters.Add("@Direccion", OleDbType.WChar, 250).Value = DireccionTextBox.Text
                        cmd.Parameters.Add("@Localidad", OleDbType.WChar, 250).Value = LocalidadTextBox.Text
                        cmd.Parameters.Add("@Provincia", OleDbType.WChar, 250).Value = ProvinciaTextBox.Text
                        cmd.Parameters.Add("@CodPostal", OleDbType.WChar, 250).Value = CodPostalTextBox.Text

                        cmd.Parameters.Add("@Telefono", OleDbType.WChar, 250).Value = TelefonoTextBox.Text
                        cmd.Parameters.Add("@CondIVA", OleDbType.UnsignedTinyInt).Value = CondIVATextBox.Text
                        cmd.Parameters.Add("@NroCUIT", OleDbType.WChar, 250).Value = NroDeCUITTextBox.Text
                        cmd.Parameters.Add("@NroIngresosBrutos", OleDbType.WChar, 250).Value = NroIngresosBrutosTextBox.Text
                        cmd.Parameters.Add("@Email", OleDbType.WChar, 250).Value = EmailTextBox.Text

                        cmd.Parameters.Add("@Sucursal", OleDbType.WChar, 250).Value = SucursalTextBox.Text

                        cmd.Connection = dbConnection
                        dbConnection.Open()
                        cmd.ExecuteNonQuery()
                        dbConnection.Close()

                    Catch ex As System.Exception
                        dbConnection.Close()
                        MsgBox("¡No se Guardaron Datos!")

                    End Try
            End Select
            ' Reached after either case, or directly when ABMSel is 0, so Grabar also acts as a
            ' plain return to view mode.
            ABMSel = 0
            ModoEdicion = False

            cmdAdd.Visible = True
            cmdModif.Visible = True
            cmdDelete.Visible = True
            cmdClose.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            RazonSocialTextBox.ReadOnly = True
            DireccionTextBox.ReadOnly = True
            LocalidadTextBox.ReadOnly = True
            ProvinciaTextBox.ReadOnly = True
            CodPostalTextBox.ReadOnly = True

            TelefonoTextBox.ReadOnly = True
            CondIVATextBox.ReadOnly = True
            NroDeCUITTextBox.ReadOnly = True
            NroIngresosBrutosTextBox.ReadOnly = True
            EmailTextBox.ReadOnly = True


            SucursalTextBox.ReadOnly = True


            Button6.Enabled = False

        Catch ex As System.Exception
            ' Only errors outside the two inner Try blocks reach this point.
            MsgBox(Err.Source & " " & Err.Description)
            dbConnection.Close()
        End Try

    End Sub

    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F12 closes the form in any mode; Enter moves to the next control only while editing, by
    ''' sending a Tab keystroke.
    ''' </summary>
    Sub Teclas(ByRef KeyCode As Short)

        If KeyCode = System.Windows.Forms.Keys.F12 Then Me.Close()
        If KeyCode = System.Windows.Forms.Keys.Enter And ModoEdicion Then SendKeys.Send("{TAB}")
        If KeyCode = System.Windows.Forms.Keys.Right Then
        End If
        If KeyCode = System.Windows.Forms.Keys.Left Then
        End If
    End Sub


    ''' <summary>
    ''' Reloads the table and shows the first row read-only, or blank boxes when the table is empty;
    ''' it locks the boxes but leaves the buttons and ABMSel to the caller.
    ''' </summary>
    Sub CargarConfigComercio()


        ConfigComerciodbDatatable.Clear()
        ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
        RazonSocialTextBox.ReadOnly = True
        DireccionTextBox.ReadOnly = True
        LocalidadTextBox.ReadOnly = True
        ProvinciaTextBox.ReadOnly = True
        CodPostalTextBox.ReadOnly = True
        TelefonoTextBox.ReadOnly = True
        CondIVATextBox.ReadOnly = True
        NroDeCUITTextBox.ReadOnly = True
        NroIngresosBrutosTextBox.ReadOnly = True
        EmailTextBox.ReadOnly = True
        SucursalTextBox.ReadOnly = True


        If ConfigComerciodbDatatable.Rows().Count = 0 Then
            RazonSocialTextBox.Text = ""
            DireccionTextBox.Text = ""
            LocalidadTextBox.Text = ""
            ProvinciaTextBox.Text = ""
            CodPostalTextBox.Text = ""
            TelefonoTextBox.Text = ""
            CondIVATextBox.Text = ""
            NroDeCUITTextBox.Text = ""
            NroIngresosBrutosTextBox.Text = ""
            EmailTextBox.Text = ""
            SucursalTextBox.Text = ""
        Else

            ConfigComerciodbDatatable.Clear()
            ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
            ConfigComerciodbDataRow = ConfigComerciodbDatatable.Rows(0)
            If Not IsNothing(ConfigComerciodbDataRow) Then
                ' The boxes are blanked first because Resume Next below skips any failed
                ' assignment, which leaves that box empty rather than showing the previous text.
                RazonSocialTextBox.Text = ""
                DireccionTextBox.Text = ""
                LocalidadTextBox.Text = ""
                ProvinciaTextBox.Text = ""
                CodPostalTextBox.Text = ""
                TelefonoTextBox.Text = ""
                CondIVATextBox.Text = ""
                NroDeCUITTextBox.Text = ""
                NroIngresosBrutosTextBox.Text = ""
                EmailTextBox.Text = ""
                SucursalTextBox.Text = ""

                With ConfigComerciodbDataRow

                    ' A DBNull column cannot convert to String, so without Resume Next one null
                    ' field would stop the remaining fields from loading.
                    On Error Resume Next

                    ' Item(0) to Item(10) rely on the table's columns coming in the same order as
                    ' the INSERT column list; setting CondIVATextBox here also fires its lookup.
                    RazonSocialTextBox.Text = .Item(0)
                    DireccionTextBox.Text = .Item(1)
                    LocalidadTextBox.Text = .Item(2)
                    ProvinciaTextBox.Text = .Item(3)
                    CodPostalTextBox.Text = .Item(4)
                    TelefonoTextBox.Text = .Item(5)
                    CondIVATextBox.Text = .Item(6)
                    NroDeCUITTextBox.Text = .Item(7)
                    NroIngresosBrutosTextBox.Text = .Item(8)
                    EmailTextBox.Text = .Item(9)
                    SucursalTextBox.Text = .Item(10)
                End With
            Else
                RazonSocialTextBox.Text = ""
                DireccionTextBox.Text = ""
                LocalidadTextBox.Text = ""
                ProvinciaTextBox.Text = ""
                CodPostalTextBox.Text = ""
                TelefonoTextBox.Text = ""
                CondIVATextBox.Text = ""
                NroDeCUITTextBox.Text = ""
                NroIngresosBrutosTextBox.Text = ""
                EmailTextBox.Text = ""
                SucursalTextBox.Text = ""
            End If

        End If

    End Sub

    ''' <summary>
    ''' After a Yes, the whole table is deleted and then reloaded, so the boxes end up blank.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo L0

        Dim M As Object = MsgBox("Esta Seguro de Eliminar el Registro Seleccionado", MsgBoxStyle.YesNo)
        If M = MsgBoxResult.No Then
            Exit Sub
        End If

        cmd.CommandType = System.Data.CommandType.Text
        ' The statement has no condition, so every row is removed, not only the shown record.
        cmd.CommandText = "DELETE ConfigComercio.* from ConfigComercio"
        cmd.Connection = dbConnection
        dbConnection.Open()
        cmd.ExecuteNonQuery()
        dbConnection.Close()

        CargarConfigComercio()
        Exit Sub
L0:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Sets the shared Sel to 13 before showing ItemSel; when Salida is True afterwards, NroItem
    ''' becomes the CondIVA value, which fires CondIVATextBox_TextChanged and its lookup.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Sel = 13
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            CondIVATextBox.Text = NroItem
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change, including those made by CargarConfigComercio and Button6; Label5 is
    ''' cleared in both branches so an old description never remains, and only non-empty text
    ''' reaches the lookup.
    ''' </summary>
    Private Sub CondIVATextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CondIVATextBox.TextChanged
        Res = vali.ValidaEn(CondIVATextBox)
        If CondIVATextBox.Text = "" Then
            Label5.Text = ""
            Exit Sub
        Else
            Label5.Text = ""
        End If
        CargaIVAVendedor()
    End Sub

    ''' <summary>
    ''' Refills IVAVendedor on each call and keys it on Codigo so that Rows.Find can search by the
    ''' CondIVA text; a match shows its column 1 in Label5, while no match leaves the label blank as
    ''' the caller set it.
    ''' </summary>
    Sub CargaIVAVendedor()
        IVAVendedordbDatatable.Clear()
        IVAVendedordbAdapter.Fill(IVAVendedordbDatatable)
        Dim PrimaryKeyColumns(1) As DataColumn
        PrimaryKeyColumns(0) = IVAVendedordbDatatable.Columns("Codigo")
        IVAVendedordbDatatable.PrimaryKey = PrimaryKeyColumns
        With IVAVendedordbDatatable.Rows
            IVAVendedordbDataRow = .Find(CondIVATextBox.Text)
        End With
        If Not IsNothing(IVAVendedordbDataRow) Then
            With IVAVendedordbDataRow
                Label5.Text = .Item(1).ToString
            End With
        End If
    End Sub

    ''' <summary>
    ''' Saves any pending edit through Grabar before closing; in view mode ABMSel is 0, so nothing
    ''' is written.
    ''' </summary>
    Private Sub Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salir.Click
        Grabar()
        Me.Close()
    End Sub


End Class
