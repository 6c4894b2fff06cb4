Option Strict Off
Option Explicit On
Imports System.Data.OleDb
''' <summary>
''' Form for looking up, adding, modifying and deleting rows of the Vendedores table. The Buscar box
''' holds the code to show, and CargarVendedor fills the text boxes from a fresh copy of the table.
''' The buttons switch between a read-only view mode and an edit mode, and changes are written to
''' the database through cmd.
''' </summary>
Friend Class ABMVendedores
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Current mode: 0 while viewing, 1 after cmdAdd (CmdUpdate then inserts), 2 after cmdModif
    ''' (CmdUpdate then updates); CmdUpdate and cmdRefresh set it back to 0.
    ''' </summary>
    Dim ABMSel As Byte
    'VARIABLE PARA VALIDAR LOS INGRESOS DE DATOS
    Private ReadOnly vali As New Validar

    ''' <summary>
    ''' True while adding or modifying; Teclas reads it so that Enter moves to the next field only
    ''' in that state.
    ''' </summary>
    Dim ModoEdicion As Boolean
    ''' <summary>
    ''' Receives the Boolean returned by the vali calls in the TextChanged handlers.
    ''' </summary>
    Dim Res As Boolean

    'DECLARO CONEXION DB DE DATOS
    Private ReadOnly VendedoresdbAdapter As New OleDbDataAdapter("Select * from Vendedores order by codigo", dbConnection)
    ''' <summary>
    ''' Receives only the schema, in ABMVendedores_Load; the rows the form reads are kept in
    ''' VendedoresdbDatatable.
    ''' </summary>
    Private ReadOnly VendedoresdbDataset As New DataSet
    ''' <summary>
    ''' Local copy of Vendedores, ordered by codigo through the adapter's query. Writes through cmd
    ''' go straight to the database, not through this table, so it is cleared and refilled on every
    ''' lookup.
    ''' </summary>
    Private ReadOnly VendedoresdbDatatable As New DataTable
    'VARIABLE DE TABLA
    Dim VendedoresdbDataRow As DataRow
    'VARIABLE PARA EL COMANDO CONTRA LA BASE DE DATOS
    Private ReadOnly cmd As New OleDbCommand

    ''' <summary>
    ''' Enters edit mode on the record being shown: hides the view buttons, shows save and cancel,
    ''' unlocks every field and locks Buscar. Buscar keeps the code that was loaded, so CmdUpdate
    ''' can target the original row even if Codigo is changed.
    ''' </summary>
    Private Sub cmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModif.Click
        ModoEdicion = True

        ' Nothing is loaded, so there is no row to modify.
        If Codigo.Text = "" Then Exit Sub
        ABMSel = 2
        cmdAdd.Visible = False
        cmdModif.Visible = False
        cmdDelete.Visible = False
        cmdClose.Visible = False
        cmdUpdate.Visible = True
        cmdRefresh.Visible = True
        Codigo.ReadOnly = False
        Nombre.ReadOnly = False
        Apellido.ReadOnly = False
        Direccion.ReadOnly = False
        Telefono.ReadOnly = False
        Turno.ReadOnly = False
        TipoDoc.ReadOnly = False
        NroDoc.ReadOnly = False
        Contraseña.ReadOnly = False
        Ganancia.ReadOnly = False
        Observaciones.ReadOnly = False
        Buscar.ReadOnly = True
        ' Busqueda_Click checks Enabled itself, so this also blocks the F8 shortcut from Teclas
        ' while editing.
        Busqueda.Enabled = False
        Codigo.Focus()

    End Sub

    Private Sub Busqueda_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Busqueda.Click
        ' Teclas calls this directly on F8, which bypasses the control's own Enabled handling, so
        ' the test is repeated here.
        If Busqueda.Enabled = False Then Exit Sub
        ' Sel is set to 2 before the ItemSel dialog opens; when Salida comes back True, NroItem
        ' becomes the lookup code.
        Sel = 2
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Buscar.Text = NroItem
            ' A KeyPressEventArgs carrying Chr(13) stands in for pressing Enter; the form uses the
            ' same call everywhere to run CargarVendedor.
            Buscar_KeyPress(Buscar, New System.Windows.Forms.KeyPressEventArgs(Chr(13)))
        End If
        Buscar.Focus()
    End Sub

    ''' <summary>
    ''' Focus goes to the lookup box each time the form becomes active.
    ''' </summary>
    Private Sub ABMVendedores_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Buscar.Focus()
    End Sub

    Private Sub ABMVendedores_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate
    End Sub

    ''' <summary>
    ''' Loads the column schema into the dataset and the rows into VendedoresdbDatatable, so cmdAdd
    ''' can compute a code even before any lookup.
    ''' </summary>
    Private Sub ABMVendedores_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        VendedoresdbAdapter.FillSchema(VendedoresdbDataset, SchemaType.Source, "Vendedores")
        VendedoresdbAdapter.Fill(VendedoresdbDatatable)
    End Sub

    Private Sub ABMVendedores_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Prepares a new record. The simulated Enter with Buscar empty refreshes the table and blanks
    ''' every field. The new code is then the first column of the last row plus one; because the
    ''' adapter orders by codigo, the last row holds the highest code, so with codes 1, 2 and 5 the
    ''' form proposes 6.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        ModoEdicion = True

        On Error GoTo Handler
        Buscar.Text = ""
        Buscar_KeyPress(Buscar, New System.Windows.Forms.KeyPressEventArgs(Chr(13)))

        Dim n As Integer
        ' With no rows n stays 0, so both assignments to Codigo give 1.
        If VendedoresdbDatatable.Rows.Count = 0 Then
            Codigo.Text = 1
        Else
            'Movemos a la ultima fila 
            VendedoresdbDataRow = VendedoresdbDatatable.Rows(VendedoresdbDatatable.Rows.Count - 1)
            'En la variable entera n guardamos el codigo de la ultima fila para luego agregarle uno para que sea la clave primaria
            With VendedoresdbDataRow
                ' Late-bound conversion of the row's value; an error here jumps to Handler before
                ' any button or field changes, so the form stays in view mode.
                n = .Item(0)
            End With
            Codigo.Text = n + 1

        End If

        ' CmdUpdate reads 1 as an insert.
        ABMSel = 1

        On Error GoTo Handler
        Codigo.Text = n + 1
        cmdAdd.Visible = False
        cmdModif.Visible = False
        cmdDelete.Visible = False
        cmdClose.Visible = False
        cmdUpdate.Visible = True
        cmdRefresh.Visible = True
        Codigo.ReadOnly = False
        Nombre.ReadOnly = False
        Apellido.ReadOnly = False
        Direccion.ReadOnly = False
        Telefono.ReadOnly = False
        Turno.ReadOnly = False
        TipoDoc.ReadOnly = False
        NroDoc.ReadOnly = False
        Contraseña.ReadOnly = False
        Ganancia.ReadOnly = False
        Observaciones.ReadOnly = False
        Busqueda.Enabled = False
        Codigo.Focus()
        ' Buscar is locked with empty text; an insert never reads it.
        Buscar.ReadOnly = True

        Exit Sub

Handler:
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Deletes the row whose code is shown, after a Yes/No confirmation. It then reloads through
    ''' Buscar, which still holds that code, so the lookup finds nothing and the fields are cleared.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        On Error GoTo Handler
        If Codigo.Text = "" Then Exit Sub
        Dim x = MsgBox("¿Esta Seguro de Eliminar el Registro Seleccionado?", MsgBoxStyle.YesNo)
        If x = MsgBoxResult.No Then Exit Sub
        cmd.CommandType = CommandType.Text
        ' Val turns the code text into a number, so only its leading numeric part reaches the SQL
        ' text; for example, 12a gives Codigo=12.
        cmd.CommandText = ("DELETE Vendedores from Vendedores WHERE" & " Codigo=" & Val(Codigo.Text))
        cmd.Connection = dbConnection
        ' The command needs an open connection, and it is closed again right after.
        dbConnection.Open()
        cmd.ExecuteNonQuery()
        dbConnection.Close()
        'CARGAMOS DE NUEVO LOS DATOS
        Buscar_KeyPress(Buscar, New System.Windows.Forms.KeyPressEventArgs(Chr(13)))
        Exit Sub

Handler:
        ' The connection is closed here as well, because Open on a connection left open raises an
        ' error on the next delete or save.
        MsgBox(Err.Description)
        'CERRAMOS LA DB
        dbConnection.Close()

    End Sub

    ''' <summary>
    ''' Cancels an add or a modify, restores view mode and reloads the code in Codigo. After a
    ''' cancelled add that code is the unsaved new one, so nothing is found and the fields are
    ''' emptied. After a cancelled modify the stored values replace the edits, unless Codigo itself
    ''' was changed.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        On Error GoTo Handler
        ModoEdicion = False
        ABMSel = 0
        ' Closing first leaves the connection closed whatever happened before, so later Open calls
        ' and the adapter's Fill start from the same state.
        dbConnection.Close()
        Codigo.ReadOnly = True
        cmdAdd.Visible = True
        cmdModif.Visible = True
        cmdDelete.Visible = True
        cmdClose.Visible = True
        cmdUpdate.Visible = False
        cmdRefresh.Visible = False
        Nombre.ReadOnly = True
        Apellido.ReadOnly = True
        Direccion.ReadOnly = True
        Telefono.ReadOnly = True
        Turno.ReadOnly = True
        TipoDoc.ReadOnly = True
        NroDoc.ReadOnly = True
        Contraseña.ReadOnly = True
        Ganancia.ReadOnly = True
        Observaciones.ReadOnly = True
        Buscar.ReadOnly = False
        Busqueda.Enabled = True
        Buscar.ReadOnly = False
        Buscar.Text = Codigo.Text
        Buscar_KeyPress(Buscar, New System.Windows.Forms.KeyPressEventArgs(Chr(13)))
        Buscar.Focus()
        Exit Sub

Handler:
        MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Saves the fields in the mode chosen by ABMSel, then returns to view mode and reloads the
    ''' saved row by the code now in Codigo.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        On Error GoTo Handler
        ' Only the first six fields are required; the other five may be empty.
        If Codigo.Text = "" Or Nombre.Text = "" Or Apellido.Text = "" Or Direccion.Text = "" Or Telefono.Text = "" Or Turno.Text = "" Then
            MsgBox("Debe completar los 6 primeros Campos", MsgBoxStyle.Information)
            Exit Sub
        End If
        'PASANDO A UNA VARIABLE INT EL VALOR DE CODIGO, TRANSFORMO EL STRING A INT
        Dim CodigoInt As Integer
        ' With Option Strict Off this converts the text and raises an error for a non-numeric
        ' code, which sends control to Handler before anything is written.
        CodigoInt = Codigo.Text
        ' An empty Ganancia becomes 0 so that CSng below does not fail on it.
        If Ganancia.Text = "" Then Ganancia.Text = 0
        cmd.CommandType = CommandType.Text
        'CAMBIO DE MODALIDAD
        '1 ESTA AGREGANDO UN REGISTRO
        '2 MODIFICA UN REGISTRO
        Select Case ABMSel
            Case 1
                ' OleDb fills the ? placeholders by position, not by parameter name, so the Add
                ' calls must follow the column order of the SQL text.
                cmd.CommandText = "INSERT INTO Vendedores (Codigo, Nombre, Apellido, Direccion, Telefono, Turno, TipoDocumento, NroDocumento, Contraseña, Ganancia, Observaciones) VALUES (?,?,?,?,?,?,?,?,?,?,?)"
                ' cmd is shared with the delete button, so earlier parameters are removed before
                ' the new ones are added.
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@Codigo", OleDbType.Integer).Value = Val(Codigo.Text)
                cmd.Parameters.Add("@Nombre", OleDbType.WChar, 20).Value = Nombre.Text
                cmd.Parameters.Add("@Apellido", OleDbType.WChar, 20).Value = Apellido.Text
                cmd.Parameters.Add("@Direccion", OleDbType.WChar, 100).Value = Direccion.Text
                cmd.Parameters.Add("@Telefono", OleDbType.WChar, 30).Value = Telefono.Text
                cmd.Parameters.Add("@Turno", OleDbType.WChar, 15).Value = Turno.Text
                cmd.Parameters.Add("@TipoDocumento", OleDbType.WChar, 3).Value = TipoDoc.Text
                cmd.Parameters.Add("@NroDocumento", OleDbType.WChar, 10).Value = NroDoc.Text
                cmd.Parameters.Add("@Contraseña", OleDbType.WChar, 20).Value = Contraseña.Text
                ' CSng still raises an error on non-numeric text, which goes to Handler.
                cmd.Parameters.Add("@Ganancia", OleDbType.Single).Value = CSng(Ganancia.Text)
                cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 50).Value = Observaciones.Text

            ' Update: the same eleven values in the same order, plus one more for the WHERE
            ' clause.
            Case 2
                ' MODIFICACION
                cmd.CommandText = "UPDATE Vendedores SET Codigo = ? , Nombre= ?, Apellido= ?, Direccion= ?, Telefono= ?, Turno= ?, TipoDocumento= ?, NroDocumento= ?, Contraseña= ?, Ganancia= ?, Observaciones= ? WHERE Codigo = ? "
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@Codigo", OleDbType.Integer).Value = Val(Codigo.Text)
                cmd.Parameters.Add("@Nombre", OleDbType.WChar, 20).Value = Nombre.Text
                cmd.Parameters.Add("@Apellido", OleDbType.WChar, 20).Value = Apellido.Text
                cmd.Parameters.Add("@Direccion", OleDbType.WChar, 100).Value = Direccion.Text
                cmd.Parameters.Add("@Telefono", OleDbType.WChar, 30).Value = Telefono.Text
                cmd.Parameters.Add("@Turno", OleDbType.WChar, 15).Value = Turno.Text
                cmd.Parameters.Add("@TipoDocumento", OleDbType.WChar, 3).Value = TipoDoc.Text
                cmd.Parameters.Add("@NroDocumento", OleDbType.WChar, 10).Value = NroDoc.Text
                cmd.Parameters.Add("@Contraseña", OleDbType.WChar, 20).Value = Contraseña.Text
                cmd.Parameters.Add("@Ganancia", OleDbType.Single).Value = CSng(Ganancia.Text)
                cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 50).Value = Observaciones.Text
                ' The twelfth ? (the WHERE value) comes from Buscar, which cmdModif locked while
                ' it held the loaded row's code. This lets a changed Codigo move the record to a
                ' new code; this parameter must stay last.
                cmd.Parameters.Add("@Codigo2", OleDbType.Integer).Value = Val(Buscar.Text)
        End Select
        'LE PASO UNA CONEXION A LA VARIABLE CMD, Y ABRO LA DB
        cmd.Connection = dbConnection
        ' Open raises an error if the connection is already open; Handler closes it so that a
        ' later attempt can open it again.
        dbConnection.Open()


        cmd.ExecuteNonQuery()

        'CERRAMOS LA DB
        dbConnection.Close()

        ' Back to view mode, with the same control states that cmdRefresh sets.
        ABMSel = 0
        ModoEdicion = False
        Codigo.ReadOnly = True
        cmdAdd.Visible = True
        cmdModif.Visible = True
        cmdDelete.Visible = True
        cmdClose.Visible = True
        cmdUpdate.Visible = False
        cmdRefresh.Visible = False
        Nombre.ReadOnly = True
        Apellido.ReadOnly = True
        Direccion.ReadOnly = True
        Telefono.ReadOnly = True
        Turno.ReadOnly = True
        TipoDoc.ReadOnly = True
        NroDoc.ReadOnly = True
        Contraseña.ReadOnly = True
        Ganancia.ReadOnly = True
        Observaciones.ReadOnly = True
        Buscar.ReadOnly = False
        Busqueda.Enabled = True
        Buscar.ReadOnly = False
        ' Buscar takes the saved code, so the reload shows the row as written, including a changed
        ' code.
        Buscar.Text = Codigo.Text
        Buscar_KeyPress(Buscar, New System.Windows.Forms.KeyPressEventArgs(Chr(13)))
        Buscar.Focus()

        Exit Sub

Handler:
        ' Err.Source is included to show where the error was raised.
        MsgBox(Err.Source & " " & Err.Description)
        'CERRAMOS LA DB
        dbConnection.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click

        Me.Close()
    End Sub

    Private Sub Buscar_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Buscar.TextChanged
        ' Runs the vali check on every change of the lookup text, whether typed or set by code.
        Res = vali.ValidaEn(Buscar)
    End Sub

    Private Sub Buscar_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Buscar.Enter
        ' Selecting everything on entry lets a new code be typed over the old one.
        Buscar.SelectAll()
    End Sub

    Private Sub Buscar_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Buscar.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' 28 identifies Buscar to Teclas; it is the only index for which F8 opens the picker.
        Teclas(28, KeyCode)
    End Sub

    Private Sub Buscar_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Buscar.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Only Enter triggers a lookup; other keys just edit the text.
        If KeyAscii = 13 Then
            CargarVendedor()
        End If
    End Sub

    ''' <summary>
    ''' Key handling shared by every box and button. KeyCode values follow Windows.Forms.Keys: 119
    ''' is F8, 123 is F12, 13 is Enter and 27 is Escape. Index is the caller's position and is used
    ''' only to limit F8 to Buscar.
    ''' </summary>
    Sub Teclas(ByRef Index As Short, ByRef KeyCode As Short)
        If KeyCode = 119 And Index = 28 Then
            Call Busqueda_Click(Busqueda, New System.EventArgs())
        End If

        If KeyCode = 123 Then
            ' F12 closes the form from any control that forwards its keys here.
            Me.Close()
        End If

        ' Enter moves focus to the next control only while adding or modifying; in view mode,
        ' Enter in Buscar runs the lookup through Buscar_KeyPress instead.
        If KeyCode = 13 And ModoEdicion Then
            Windows.Forms.SendKeys.Send("{TAB}")
        End If

        ' Escape clears the lookup text, and the reload with empty text blanks every field.
        If (KeyCode = 27) Then
            Buscar.Text = ""
            Buscar_KeyPress(Buscar, New System.Windows.Forms.KeyPressEventArgs(Chr(13)))
            Buscar.Focus()
        End If

        If KeyCode = 39 Then 'FLECHA DER
        End If

        If KeyCode = 37 Then 'FLECHA IZQ
        End If

    End Sub

    ''' <summary>
    ''' Refills VendedoresdbDatatable from the database and shows the row whose Codigo equals
    ''' Buscar's text. The fields are left empty when Buscar is empty or when no row matches.
    ''' </summary>
    Sub CargarVendedor()
        'BORRAMOS EL TABLE PARA VOLVER A CARGARLO
        VendedoresdbDatatable.Clear()

        'LLENAMOS EL TABLE
        VendedoresdbAdapter.Fill(VendedoresdbDatatable)

        ' Empty lookup text: every field is blanked and the search box keeps focus, with no key
        ' search.
        If Buscar.Text = "" Then
            Codigo.Text = ""
            Nombre.Text = ""
            Apellido.Text = ""
            Direccion.Text = ""
            Telefono.Text = ""
            Turno.Text = ""
            TipoDoc.Text = ""
            NroDoc.Text = ""
            Contraseña.Text = ""
            Ganancia.Text = ""
            Observaciones.Text = ""
            Buscar.SelectAll()
            Buscar.Focus()
            Exit Sub
        End If
        ' Clearing before Fill keeps the table from holding each row twice.
        VendedoresdbDatatable.Clear()
        'VOLVEMOS A CARGAR LOS DATOS EN EL TABLE
        VendedoresdbAdapter.Fill(VendedoresdbDatatable)
        ' Rows.Find searches by primary key, so Codigo is made the key on every lookup.
        Dim ClavePrimaria(1) As DataColumn
        ClavePrimaria(0) = VendedoresdbDatatable.Columns.Item("Codigo")
        VendedoresdbDatatable.PrimaryKey = ClavePrimaria
        With VendedoresdbDatatable.Rows
            'BUSCAMOS EN EL ARRAY LO QUE QUEREMOS
            VendedoresdbDataRow = .Find(Buscar.Text)
        End With

        'COMPROBAMOS
        If Not IsNothing(VendedoresdbDataRow) Then

            'BORRAMOS VARIABLES
            Codigo.Text = ""
            Nombre.Text = ""
            Apellido.Text = ""
            Direccion.Text = ""
            Telefono.Text = ""
            Turno.Text = ""
            TipoDoc.Text = ""
            NroDoc.Text = ""
            Contraseña.Text = ""
            Ganancia.Text = ""
            Observaciones.Text = ""

            'OJO SINO ENCUENTRA EL DATO DA ERROR, POR ESO RESUME NEXT
            With VendedoresdbDataRow

                ' Each box was blanked first, so when a column's value cannot become text (a
                ' database null, for instance), Resume Next skips that line and the box stays
                ' empty instead of showing the previous record.
                On Error Resume Next

                ' Column names must match the Vendedores table; TipoDoc and NroDoc read
                ' TipoDocumento and NroDocumento.
                Codigo.Text = .Item("Codigo")
                Nombre.Text = .Item("Nombre")
                Apellido.Text = .Item("Apellido")
                Direccion.Text = .Item("Direccion")
                Telefono.Text = .Item("Telefono")
                Turno.Text = .Item("Turno")
                TipoDoc.Text = .Item("TipoDocumento")
                NroDoc.Text = .Item("NroDocumento")
                Contraseña.Text = .Item("Contraseña")
                Ganancia.Text = .Item("Ganancia")
                Observaciones.Text = .Item("Observaciones")

            End With

        Else
            ' No row has that code, so the fields are emptied and the typed code stays in Buscar.
            Codigo.Text = ""
            Nombre.Text = ""
            Apellido.Text = ""
            Direccion.Text = ""
            Telefono.Text = ""
            Turno.Text = ""
            TipoDoc.Text = ""
            NroDoc.Text = ""
            Contraseña.Text = ""
            Ganancia.Text = ""
            Observaciones.Text = ""
        End If
        ' The lookup text stays selected so that the next code replaces it.
        Buscar.SelectAll()
        Buscar.Focus()

    End Sub


    Private Sub Codigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Codigo.KeyDown
        Dim KeyCode As Short = e.KeyCode

        ' Each field passes Teclas its own index (Codigo 0, Nombre 1, through Observaciones 10).
        ' Outside Buscar's 28 the index changes nothing, so only the key itself matters.
        Call Teclas(0, KeyCode)

    End Sub


    Private Sub Codigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Codigo.TextChanged
        ' Codigo goes through the same ValidaEn check as Buscar.
        Res = vali.ValidaEn(Codigo)
    End Sub


    Private Sub Nombre_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Nombre.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(1, KeyCode)
    End Sub


    Private Sub Nombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre.TextChanged

    End Sub


    Private Sub Apellido_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Apellido.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(2, KeyCode)
    End Sub


    Private Sub Apellido_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apellido.TextChanged

    End Sub


    Private Sub Direccion_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Direccion.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(3, KeyCode)
    End Sub


    Private Sub Direccion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Direccion.TextChanged

    End Sub


    Private Sub Telefono_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Telefono.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(4, KeyCode)
    End Sub


    Private Sub Telefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telefono.TextChanged

    End Sub


    Private Sub Turno_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Turno.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(5, KeyCode)
    End Sub


    Private Sub Turno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Turno.TextChanged

    End Sub


    Private Sub TipoDoc_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TipoDoc.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(6, KeyCode)
    End Sub


    Private Sub TipoDoc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoDoc.TextChanged

    End Sub


    Private Sub NroDoc_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NroDoc.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(7, KeyCode)
    End Sub




    ''' <summary>
    ''' Handles the Contraseña box; it passes index 8.
    ''' </summary>
    Private Sub txtFields8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Contraseña.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(8, KeyCode)
    End Sub


    Private Sub txtFields8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Contraseña.TextChanged

    End Sub


    Private Sub Observaciones_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Observaciones.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(10, KeyCode)
    End Sub


    Private Sub cmdAdd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        Dim KeyCode As Short = e.KeyCode

        ' The buttons forward their keys with index 0, so F12 and Escape also work while a button
        ' has focus.
        Call Teclas(0, KeyCode)
    End Sub


    Private Sub cmdModif_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdModif.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(0, KeyCode)
    End Sub


    Private Sub cmdDelete_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdDelete.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(0, KeyCode)
    End Sub


    Private Sub cmdUpdate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdUpdate.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(0, KeyCode)
    End Sub


    Private Sub cmdRefresh_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdRefresh.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(0, KeyCode)
    End Sub


    Private Sub cmdClose_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdClose.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(0, KeyCode)
    End Sub

    Private Sub Ganancia_TextChanged(sender As Object, e As EventArgs) Handles Ganancia.TextChanged
        ' Ganancia uses ValidaDbPos rather than ValidaEn; CmdUpdate still converts its text with
        ' CSng.
        Res = vali.ValidaDbPos(Ganancia)
    End Sub

    Private Sub Ganancia_KeyDown(sender As Object, e As KeyEventArgs) Handles Ganancia.KeyDown
        Dim KeyCode As Short = e.KeyCode

        Call Teclas(9, KeyCode)
    End Sub
End Class
