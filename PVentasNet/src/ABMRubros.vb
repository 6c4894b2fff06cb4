' A form for viewing and editing the Rubros table: it shows the rows in a grid and lets the user
' add, modify or delete a row through three text boxes. Load fills RubrosdbDatatable through the
' adapter and binds it to the grid. Add and Modify switch the form into edit mode by setting
' ABMSel and ModoEdicion and swapping the visible buttons. CmdUpdate_Click then runs an INSERT or
' UPDATE on the shared dbConnection and refills the table. Each write opens and closes that
' connection itself. Key presses from the text boxes, the form and the grid all go through Teclas,
' and IndexActual and IndexAnterior track which grid row is painted light blue.
Option Strict Off
Option Explicit On
Friend Class ABMRubros

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Mode selector: 0 is browse, 1 is add and 2 is modify; CmdUpdate_Click picks its SQL from it.
    ''' </summary>
    Dim ABMSel As Byte
    Dim vali As New Validar
    ''' <summary>
    ''' True between Add/Modify and Update/Refresh; Teclas only moves focus on Enter while it is
    ''' set.
    ''' </summary>
    Dim ModoEdicion As Boolean
    Dim Res As Boolean

    ''' <summary>
    ''' Set by the grid's Enter handler and cleared by SelectionChanged, so the current row can be
    ''' stepped back one row after the grid advances on Enter.
    ''' </summary>
    Private ApretoEnter As Boolean
    ''' <summary>
    ''' IndexActual is the row currently painted light blue and IndexAnterior the one painted before
    ''' it; both are repainted white before a new row is highlighted.
    ''' </summary>
    Private IndexActual As Integer, IndexAnterior As Integer

    ' Data Adapter
    ' This object is primarily used to connect the in-memory dataset
    ' to the physical data store (database).
    Private RubrosdbAdapter As New System.Data.OleDb.OleDbDataAdapter("Select * from Rubros order by codigo", dbConnection)

    'Dataset
    '(Almacen in memoria de tablas)
    Private RubrosdbDataset As New System.Data.DataSet()

    'DataTable
    '(Tablas en el dataset)
    Private RubrosdbDatatable As New System.Data.DataTable()

    'DataRow
    '(Cada fila)
    Private RubrosdbDataRow As System.Data.DataRow

    ''' <summary>
    ''' Shared command used only for deletes; its parameters are cleared before each use so earlier
    ''' values don't pile up.
    ''' </summary>
    Private cmd As New System.Data.OleDb.OleDbCommand


    Private Sub CmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModif.Click
        Try

            ' Modify needs a row already loaded into the text boxes, through a grid click, Enter
            ' on the grid or the search dialog.
            If txtFields0.Text = "" Then Exit Sub
            ModoEdicion = True

            'opcion Modificacion
            ABMSel = 2

            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True

            ' Codigo stays read-only in modify mode, because the UPDATE uses it as the WHERE key.
            txtFields0.ReadOnly = True
            txtFields1.ReadOnly = False
            txtFields2.ReadOnly = False
            Command2.Enabled = False
            grdDataGrid.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ABMRubros_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        grdDataGrid.Focus()
        ' If the grid is empty, Rows(0) throws, and On Error Resume Next discards that error.
        grdDataGrid.Rows(0).Cells(0).Selected = True
    End Sub

    Private Sub ABMRubros_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate
    End Sub

    Private Sub ABMRubros_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error GoTo ErrCarga

        ' The schema is loaded into a table inside RubrosdbDataset, but the rows go into the
        ' separate RubrosdbDatatable, and only that table is bound to the grid.
        RubrosdbAdapter.FillSchema(RubrosdbDataset, System.Data.SchemaType.Source, "Rubros")
        RubrosdbAdapter.Fill(RubrosdbDatatable)
        grdDataGrid.DataSource = RubrosdbDatatable

        ' From here on errors are ignored, so an empty table only skips the first-cell selection
        ' and shows no message.
        On Error Resume Next
        grdDataGrid.Focus()
        grdDataGrid.Rows(0).Cells(0).Selected = True
        Exit Sub
ErrCarga:
        MsgBox(Err.Description)
    End Sub

    Private Sub ABMRubros_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

    End Sub

    Private Sub CmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Dim Tmp As Integer
        Try

            ' The next codigo is one more than item 0 of the last row. Because the adapter orders
            ' by codigo, that row holds the largest code. For example, a last code of 7 proposes
            ' 8, and an empty table proposes 1.
            If RubrosdbDatatable.Rows.Count = 0 Then
                txtFields0.Text = CStr(1)
            Else
                With RubrosdbDatatable
                    RubrosdbDataRow = .Rows(.Rows.Count - 1)
                    With RubrosdbDataRow
                        Tmp = .Item(0)
                    End With
                End With
                txtFields0.Text = CStr(Tmp + 1)
            End If

            'opcion Alta
            ABMSel = 1
            ModoEdicion = True

            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            ' Unlike Modify, Add leaves the codigo box editable, so the proposed number can be
            ' overwritten.
            txtFields0.ReadOnly = False
            txtFields1.ReadOnly = False
            txtFields2.ReadOnly = False
            ' Search is disabled while editing; Command2_Click checks this flag again because F8
            ' calls it directly.
            Command2.Enabled = False
            txtFields0.Focus()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Try
            If txtFields0.Text = "" Then Exit Sub
            'eliminacion
            Dim Respuesta As Int32
            ' Only an explicit No cancels; any other answer goes on to the delete.
            Respuesta = MsgBox("¿Esta Seguro de Eliminar el Registro Seleccionado?", MsgBoxStyle.YesNo)
            If Respuesta = MsgBoxResult.No Then Exit Sub

            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE Rubros.* from Rubros WHERE Codigo=?"
            cmd.Parameters.Clear()
            ' OleDb placeholders are positional, so this single parameter binds to the one ? in
            ' the WHERE clause.
            cmd.Parameters.Add("@Codigo", OleDb.OleDbType.SmallInt).Value = txtFields0.Text
            cmd.Connection = dbConnection
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()

            ' RubrosdbDatatable holds no primary key (the schema went into the dataset), so Fill
            ' would append duplicate rows if the table were not cleared first.
            RubrosdbDatatable.Clear()
            RubrosdbAdapter.Fill(RubrosdbDatatable)
        Catch ex As Exception
            ' Closing here keeps a failed command from leaving the shared connection open, which
            ' would make the next Open fail.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works as cancel: it drops any typed values, returns to browse mode and reloads the rows from
    ''' the database.
    ''' </summary>
    Private Sub CmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        Try

            ModoEdicion = False
            ABMSel = 0
            ' Closes the connection in case an earlier step left it open.
            dbConnection.Close()

            cmdAdd.Visible = True
            cmdModif.Visible = True
            cmdDelete.Visible = True
            cmdClose.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False
            txtFields0.ReadOnly = True
            txtFields1.ReadOnly = True
            txtFields2.ReadOnly = True
            txtFields0.Text = ""
            txtFields1.Text = ""
            txtFields2.Text = ""
            Command2.Enabled = True

            RubrosdbDatatable.Clear()
            RubrosdbAdapter.Fill(RubrosdbDatatable)
            grdDataGrid.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        Dim Cmd1 As OleDb.OleDbCommand
        Dim i As Integer
        Try
            ' Only codigo and rubro are required; Observaciones may be saved empty.
            If txtFields0.Text = "" Or txtFields1.Text = "" Then
                MsgBox("Debe completar los Campos Coloreados", MsgBoxStyle.Information)
                Exit Sub
            End If

            Cmd1 = New System.Data.OleDb.OleDbCommand
            Cmd1.CommandType = System.Data.CommandType.Text

            With Cmd1
                Select Case ABMSel
                    Case 1  'Alta
                        .CommandText = "INSERT INTO Rubros (Codigo, Rubro, Observaciones) VALUES (?, ?, ?)"
                        .Parameters.Clear()
                        ' Val keeps the leading number and ignores the rest, so "12abc" gives 12
                        ' and non-numeric text gives 0.
                        .Parameters.Add("@Codigo", OleDb.OleDbType.SmallInt).Value = Val(txtFields0.Text)
                        .Parameters.Add("@Rubro", OleDb.OleDbType.WChar, 30).Value = txtFields1.Text
                        .Parameters.Add("@Obs", OleDb.OleDbType.WChar, 50).Value = txtFields2.Text

                    Case 2  'Update
                        ' Because parameters bind by position, they are added in the same order as
                        ' the ? marks: Rubro, Observaciones, then Codigo for the WHERE.
                        .CommandText = "UPDATE Rubros SET Rubro= ?, Observaciones= ? WHERE Codigo = ?"
                        .Parameters.Clear()
                        .Parameters.Add("@Rubro", OleDb.OleDbType.WChar, 30).Value = txtFields1.Text
                        .Parameters.Add("@Obs", OleDb.OleDbType.WChar, 50).Value = txtFields2.Text
                        .Parameters.Add("@Codigo", OleDb.OleDbType.SmallInt).Value = Val(txtFields0.Text)

                End Select
                .Connection = dbConnection
                dbConnection.Open()
                .ExecuteNonQuery()
                dbConnection.Close()
            End With

            ABMSel = 0
            ModoEdicion = False

            ' The table is cleared and refilled so the grid shows the saved row; see the note in
            ' CmdDelete_Click about duplicates.
            RubrosdbDatatable.Clear()
            RubrosdbAdapter.Fill(RubrosdbDatatable)
            cmdAdd.Visible = True
            cmdModif.Visible = True
            cmdDelete.Visible = True
            cmdClose.Visible = True
            cmdUpdate.Visible = False
            cmdRefresh.Visible = False

            txtFields0.ReadOnly = True
            txtFields1.ReadOnly = True
            txtFields2.ReadOnly = True
            Command2.Enabled = True

            ' After the refill, this finds the saved row again by comparing each codigo cell with
            ' the Val-normalized text. For example, "007" becomes "7" and matches a cell showing
            ' 7.
            For i = 0 To grdDataGrid.RowCount - 1
                grdDataGrid.ClearSelection()
                If UCase(grdDataGrid.Rows(i).Cells("Codigo").Value.ToString) Like CStr(Val(txtFields0.Text)) Then
                    grdDataGrid.Refresh()
                    grdDataGrid.Rows(i).Cells(0).Selected = True
                    IndexActual = i

                    Exit For
                End If
            Next
            grdDataGrid.Focus()

        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Index tells where the key came from: 0 to 2 are the text boxes, 3 is the form and 4 is the
    ''' grid. F8 opens the search only from the codigo box, Esc clears the fields and highlight, F12
    ''' closes, and Enter in edit mode steps codigo to rubro to observaciones to the Update button.
    ''' </summary>
    Sub Teclas(ByRef Index As Short, ByRef KeyCode As Short)
        Try
            'Teclas
            ' F8
            If KeyCode = System.Windows.Forms.Keys.F8 And Index = 0 Then Command2_Click(Command2, New System.EventArgs())

            'Esc
            If KeyCode = System.Windows.Forms.Keys.Escape Then

                txtFields0.Text = ""
                txtFields1.Text = ""
                txtFields2.Text = ""

                'Restauro el colo de fond del grid
                grdDataGrid.Focus()
                ' Both tracked rows are repainted white; if either index is past the last row, the
                ' exception goes to the Catch below.
                grdDataGrid.Rows(IndexAnterior).DefaultCellStyle.BackColor = System.Drawing.Color.White
                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = System.Drawing.Color.White
                grdDataGrid.ClearSelection()
                grdDataGrid.Rows(0).Cells(0).Selected = True
            End If

            'F12
            If KeyCode = System.Windows.Forms.Keys.F12 Then
                Me.Close()

            End If


            ' Enter moves focus only in edit mode; SendKeys TAB passes focus to the next control
            ' in tab order.
            If KeyCode = System.Windows.Forms.Keys.Return And ModoEdicion = True And Index = 0 Then
                'Enter
                System.Windows.Forms.SendKeys.Send("{TAB}")
            ElseIf KeyCode = System.Windows.Forms.Keys.Return And ModoEdicion = True And Index = 1 Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            ElseIf KeyCode = System.Windows.Forms.Keys.Return And ModoEdicion = True And Index = 2 Then
                cmdUpdate.Focus()
            End If

            If KeyCode = System.Windows.Forms.Keys.Right Then
            End If
            If KeyCode = System.Windows.Forms.Keys.Left Then

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub txtFields0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields0.KeyDown
        ' e.KeyCode carries no modifier bits, so its value fits in a Short.
        Teclas(0, CShort(e.KeyCode))
    End Sub

    Private Sub txtFields1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields1.KeyDown
        Teclas(1, CShort(e.KeyCode))
    End Sub

    Private Sub txtFields2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields2.KeyDown
        Teclas(2, CShort(e.KeyCode))
    End Sub

    Private Sub txtFields2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFields2.TextChanged

    End Sub

    Private Sub ABMRubros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Teclas(3, CShort(e.KeyCode))
    End Sub

    ''' <summary>
    ''' Copies the clicked row into the text boxes and moves the light-blue highlight to it.
    ''' </summary>
    Private Sub grdDataGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDataGrid.CellClick
        'Verifico que el grid tenga datos
        If grdDataGrid.RowCount > 0 Then

            'Cargo los valores de la BD a los Objetos
            txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
            txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString
            txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString

            'Restauro el colo de fond del grid anterior
            On Error Resume Next

            ' Runs under On Error Resume Next, so a stale IndexActual (for example after a delete
            ' shrank the grid) just skips the repaint.
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = System.Drawing.Color.White
            IndexActual = 0

            'Tomo el indice de la fila que estoy parado
            IndexActual = grdDataGrid.CurrentRow.Index

            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = System.Drawing.Color.LightBlue
            IndexAnterior = IndexActual

        End If
    End Sub


    Private Sub grdDataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDataGrid.KeyDown
        Teclas(4, CShort(e.KeyCode))
        ' Enter on the grid loads the current row the same way a click does.
        If e.KeyCode = Keys.Enter Then

            'Verifico que el grid tenga datos
            If grdDataGrid.RowCount > 0 Then

                'Cargo los valores de la BD a los Objetos
                txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
                txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString
                txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString

                'Restauro el colo de fond del grid anterior
                On Error Resume Next

                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = System.Drawing.Color.White
                IndexActual = 0

                'Tomo el indice de la fila que estoy parado
                IndexActual = grdDataGrid.CurrentRow.Index

                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = System.Drawing.Color.LightBlue
                IndexAnterior = IndexActual

            End If
            ' The flag is set only when a row exists below the current one; SelectionChanged then
            ' moves the current cell back up.
            If grdDataGrid.CurrentRow IsNot Nothing AndAlso grdDataGrid.CurrentRow.Index < grdDataGrid.RowCount - 1 Then ApretoEnter = True

        End If
    End Sub

    Private Sub grdDataGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDataGrid.SelectionChanged
        'Verifico que el grid tenga datos

        If grdDataGrid.RowCount > 0 Then

            If ApretoEnter Then

                On Error Resume Next
                ' Moves the current cell to the row above, so that after Enter on row 3 the grid
                ' moves to row 4 and is set back to 3, the row just loaded into the text boxes.
                grdDataGrid.CurrentCell = grdDataGrid.Rows(grdDataGrid.CurrentRow.Index - 1).Cells("codigo")

                grdDataGrid.Refresh()
                grdDataGrid.Rows(grdDataGrid.CurrentRow.Index).Selected = True



                ApretoEnter = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets Sel to 5 and shows ItemSel modally; if Salida is then true, it searches the grid for
    ''' the codigo in NroItem, highlights that row and loads it.
    ''' </summary>
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        ' Needed because F8 in Teclas calls this handler directly, whatever state the button is
        ' in.
        If Command2.Enabled = False Then Exit Sub
        Sel = 5
        ItemSel.ShowDialog()
        ItemSel.Dispose()

        If Salida Then

            ' Keeps the row highlighted before the jump so it can be repainted white afterward.
            IndexAnterior = grdDataGrid.CurrentRow.Index

            Dim i As Integer
            For i = 0 To grdDataGrid.RowCount - 1
                grdDataGrid.ClearSelection()

                ' Both sides are upper-cased. If no row matches, the current cell stays where it
                ' was, and that row is the one highlighted and loaded below.
                If UCase(grdDataGrid.Rows(i).Cells("Codigo").Value.ToString) Like UCase(NroItem) Then
                    grdDataGrid.Refresh()
                    grdDataGrid.CurrentCell = grdDataGrid.Rows(i).Cells(0)
                    IndexActual = i
                    Exit For

                End If
            Next
            'Verifico que el grid tenga datos
            If grdDataGrid.RowCount > 0 Then

                'Restauro el colo de fond del grid anterior
                On Error Resume Next

                ' Runs under On Error Resume Next, so a bad index or a missing current row
                ' silently skips the repaint and the loading.
                grdDataGrid.Rows(IndexAnterior).DefaultCellStyle.BackColor = System.Drawing.Color.White
                IndexActual = 0

                'Tomo el indice de la fila que estoy parado
                IndexActual = grdDataGrid.CurrentRow.Index

                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = System.Drawing.Color.LightBlue

                'Cargo los valores de la BD a los Objetos
                txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
                txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString
                txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString

            End If


        End If

        ' Focus returns to the grid whether or not a row was selected in the dialog.
        grdDataGrid.Focus()

    End Sub
End Class
