' Lists the rows of the Envases table in a grid and lets the user add, modify and delete them
' through OleDb commands on the shared dbConnection. Load fills EnvasesdbDatatable through the
' adapter and binds it to the grid. Each write opens the connection, runs one command, closes it,
' then clears and refills the table so the grid shows what is stored. Add and Modify switch the
' form into edit mode (ABMSel 1 or 2, ModoEdicion True, Update and Refresh shown), and Update uses
' ABMSel to pick INSERT or UPDATE before going back to browse mode; Refresh leaves edit mode
' without writing. Keys from the text boxes, the form and the grid all go through Teclas, and
' IndexActual and IndexAnterior track which grid row is painted light blue.
Imports System.Data.OleDb
Friend Class ABMEnvases
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' 0 while browsing, 1 while adding, 2 while modifying; CmdUpdate_Click reads it to choose the
    ''' SQL statement.
    ''' </summary>
    Private ABMSel As Byte
    Dim vali As New Validar
    ''' <summary>
    ''' True between Add/Modify and Update/Refresh; Teclas only moves focus on Enter while it is
    ''' set.
    ''' </summary>
    Dim ModoEdicion As Boolean
    Dim Res As Boolean
    ''' <summary>
    ''' Set by the grid's KeyDown on Enter and cleared by the next SelectionChanged, so it acts only
    ''' once.
    ''' </summary>
    Dim ApretoEnter As Boolean
    ''' <summary>
    ''' Row currently painted light blue; IndexAnterior keeps the earlier one so both can be reset
    ''' to white.
    ''' </summary>
    Dim IndexActual As Integer
    Dim IndexAnterior As Integer

    ''' <summary>
    ''' Sorted by codigo, so after a refill the last table row holds the highest code, which
    ''' CmdAdd_Click relies on.
    ''' </summary>
    Dim EnvasesdbAdapter As New OleDb.OleDbDataAdapter("Select * from Envases order by codigo", dbConnection)
    Dim EnvasesdbDataset As New DataSet
    Dim EnvasesdbDatatable As New DataTable
    Dim EnvasesdbDataRow As DataRow
    Dim cmd As New OleDbCommand

    Private Sub CmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
                               Handles cmdModif.Click
        ' With no code loaded there is no row to modify. The code box stays read-only so the WHERE
        ' Codigo of the later UPDATE still names the row that was loaded.
        If txtFields0.Text = "" Then Exit Sub
        ModoEdicion = True
        ABMSel = 2
        cmdAdd.Visible = False
        cmdModif.Visible = False
        cmdDelete.Visible = False
        cmdClose.Visible = False
        cmdUpdate.Visible = True
        cmdRefresh.Visible = True
        txtFields0.ReadOnly = True
        txtFields1.ReadOnly = False
        txtFields2.ReadOnly = False
        Command2.Enabled = False
        grdDataGrid.Focus()
    End Sub

    Private Sub ABMEnvases_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) _
                                                Handles MyBase.Activated
        ' An empty grid has no row 0, and Resume Next lets the handler end quietly in that case.
        On Error Resume Next
        grdDataGrid.Focus()
        grdDataGrid.Rows.Item(0).Cells.Item(0).Selected = True
    End Sub

    Private Sub ABMEnvases_Deactivate(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) _
                                                Handles MyBase.Deactivate
    End Sub

    Private Sub ABMEnvases_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
                                                Handles MyBase.Load
        On Error Resume Next
        ' The schema goes into EnvasesdbDataset, while the grid is bound to EnvasesdbDatatable,
        ' whose columns come from Fill.
        EnvasesdbAdapter.FillSchema(EnvasesdbDataset, SchemaType.Source, "Envases")
        EnvasesdbAdapter.Fill(EnvasesdbDatatable)
        ' Because of Resume Next a failed fill still reaches this line, so the message is shown
        ' and the form opens with whatever the table holds.
        If Err.Number <> 0 Then MsgBox(Err.Description)
        grdDataGrid.DataSource = EnvasesdbDatatable
        grdDataGrid.Focus()
        grdDataGrid.Rows.Item(0).Cells.Item(0).Selected = True
    End Sub

    Private Sub ABMEnvases_Resize(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) _
                                                Handles MyBase.Resize
    End Sub

    Private Sub CmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
                                                Handles cmdAdd.Click
        Dim ID As Integer
        txtFields0.Text = ""
        Try
            ' An empty table starts at 1; otherwise the last row's code plus one is proposed, e.g.
            ' sorted codes 1, 2, 5 give 6. The code box is left editable, so the user can change
            ' it.
            If EnvasesdbDatatable.Rows.Count = 0 Then
                txtFields0.Text = 1
            Else
                EnvasesdbDataRow = EnvasesdbDatatable.Rows.Item(EnvasesdbDatatable.Rows.Count - 1)
                With EnvasesdbDataRow
                    ID = CType(.Item(0), Integer)
                End With
                txtFields0.Text = CStr(ID + 1)
            End If
            ABMSel = 1
            ModoEdicion = True
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            txtFields0.ReadOnly = False
            txtFields1.ReadOnly = False
            txtFields2.ReadOnly = False
            Command2.Enabled = False
            txtFields0.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
                Handles cmdDelete.Click
        Try
            ' Without a loaded code there is nothing to delete.
            If txtFields0.Text = "" Then Exit Sub
            Dim Pregunta As MsgBoxResult
            Pregunta = MsgBox("¿Esta Seguro de Eliminar el Registro Seleccionado?", MsgBoxStyle.YesNo)
            If Pregunta = MsgBoxResult.No Then
                Exit Sub
            End If

            cmd.CommandType = CommandType.Text
            ' OleDb binds ? placeholders by position, not by name. The text value is converted to
            ' SmallInt when the command runs.
            cmd.CommandText = "DELETE Envases.* from Envases WHERE Codigo=?"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = txtFields0.Text
            cmd.Connection = dbConnection
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()

            ' Clearing first keeps the deleted row and the old copies from staying in the table
            ' next to the refilled rows.
            EnvasesdbDatatable.Clear()
            EnvasesdbAdapter.Fill(EnvasesdbDatatable)
        Catch ex As Exception
            ' Reached also when Open or ExecuteNonQuery failed, so the connection is not left open
            ' for the next command.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
                  Handles cmdRefresh.Click
        Try
            ' Leaves edit mode without writing; typed values are discarded and the table is
            ' reloaded.
            ModoEdicion = False
            ABMSel = 0
            ' Closes the connection in case an earlier failed command left it open.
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
            EnvasesdbDatatable.Clear()
            EnvasesdbAdapter.Fill(EnvasesdbDatatable)
            grdDataGrid.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
               Handles cmdUpdate.Click
        Try

            ' Codigo and Envase are required; Observaciones may be empty.
            If txtFields0.Text = "" Or txtFields1.Text = "" Then
                MsgBox("¡Debe completar los Campos coloreados!", MsgBoxStyle.Information)
                Exit Sub
            End If

            cmd.CommandType = CommandType.Text
            Select Case ABMSel
                Case 1
                    cmd.CommandText = "INSERT INTO Envases (Codigo, Envase, Observaciones) VALUES (?, ?, ?)"
                    cmd.Parameters.Clear()
                    ' Val reads the leading number of the text, e.g. "12abc" gives 12, so only the
                    ' number is stored.
                    cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(txtFields0.Text)
                    cmd.Parameters.Add("@Envase", OleDbType.WChar, 20).Value = txtFields1.Text
                    cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 20).Value = txtFields2.Text

                Case 2
                    ' The parameters must be added in placeholder order, so Codigo comes last here
                    ' to match the WHERE clause.
                    cmd.CommandText = "UPDATE Envases SET Envase= ?, Observaciones= ? WHERE Codigo = ?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@Envase", OleDbType.WChar, 20).Value = txtFields1.Text
                    cmd.Parameters.Add("@Observaciones", OleDbType.WChar, 20).Value = txtFields2.Text
                    cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(txtFields0.Text)
            End Select
            cmd.Connection = dbConnection
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()

            ' Reached only after a successful write; if the command fails, Catch leaves the form
            ' in edit mode so the values can be corrected.
            ABMSel = 0
            ModoEdicion = False
            EnvasesdbDatatable.Clear()
            EnvasesdbAdapter.Fill(EnvasesdbDatatable)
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

            ' After the refill, the saved row is found again and selected so the user stays on it,
            ' e.g. typing "007" stores 7 and matches the cell showing 7.
            For i As Integer = 0 To grdDataGrid.RowCount - 1
                grdDataGrid.ClearSelection()
                ' The code is matched as the number it holds, as the insert stores it. The first matching row wins.
                If UCase(grdDataGrid.Rows(i).Cells("Codigo").Value.ToString) Like CStr(Val(txtFields0.Text)) Then
                    grdDataGrid.Refresh()
                    grdDataGrid.Rows(i).Cells(0).Selected = True
                    IndexActual = i
                    Exit For
                End If
            Next i

            grdDataGrid.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
            dbConnection.Close()
        End Try
    End Sub

    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
                Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Index says where the key came from: 0 to 2 are the text boxes, 3 the form and 4 the grid. F8
    ''' opens the search only from the code box, Escape clears the boxes and highlights, F12 closes
    ''' the form, and Enter moves focus while editing.
    ''' </summary>
    Public Sub Teclas(ByRef Index As Short, ByRef KeyCode As Short)


        ' Lets Escape work on an empty grid or with a stored index that no longer exists after a
        ' refill.
        On Error Resume Next
        If KeyCode = System.Windows.Forms.Keys.F8 And Index = 0 Then
            Command2_Click(Command2, New System.EventArgs())
        End If

        If KeyCode = System.Windows.Forms.Keys.Escape Then
            txtFields0.Text = ""
            txtFields1.Text = ""
            txtFields2.Text = ""
            grdDataGrid.Focus()
            grdDataGrid.Rows.Item(IndexAnterior).DefaultCellStyle.BackColor = Color.White
            grdDataGrid.Rows.Item(IndexActual).DefaultCellStyle.BackColor = Color.White
            grdDataGrid.ClearSelection()
            grdDataGrid.Rows.Item(0).Cells.Item(0).Selected = True
        End If

        If KeyCode = System.Windows.Forms.Keys.F12 Then
            Me.Close()
        End If

        ' ENTER
        If KeyCode = System.Windows.Forms.Keys.Enter And ModoEdicion = True And Index = 0 Then
            ' Enter walks the boxes in order, code then name then observations, by simulating Tab,
            ' and from the last box it moves to the Update button.
            SendKeys.Send("{TAB}")
        ElseIf KeyCode = System.Windows.Forms.Keys.Enter And ModoEdicion = True And Index = 1 Then
            SendKeys.Send("{TAB}")
        ElseIf KeyCode = System.Windows.Forms.Keys.Enter And ModoEdicion = True And Index = 2 Then
            Me.cmdUpdate.Focus()
        End If

        ' FLECHA DERECHA
        If KeyCode = System.Windows.Forms.Keys.Right Then
        End If

        ' FLECHA IZQUIERDA
        If KeyCode = System.Windows.Forms.Keys.Left Then
        End If
    End Sub

    Private Sub txtFields0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles txtFields0.KeyDown
        ' Index 0 marks the code box, the only source for which F8 opens the search.
        Teclas(0, e.KeyCode)
    End Sub

    Private Sub txtFields1KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles txtFields1.KeyDown
        Teclas(1, e.KeyCode)
    End Sub

    Private Sub txtFields1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles txtFields1.TextChanged
    End Sub

    Private Sub txtFields2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles txtFields2.KeyDown
        Teclas(2, e.KeyCode)
    End Sub

    Private Sub txtFields2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles txtFields2.TextChanged
    End Sub

    Private Sub ABMEnvases_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Teclas(3, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Copies the three cells of the clicked row into the boxes and moves the light-blue highlight
    ''' to it.
    ''' </summary>
    Private Sub grdDataGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDataGrid.CellClick
        If grdDataGrid.RowCount > 0 Then
            txtFields0.Text = grdDataGrid.CurrentRow.Cells.Item(0).Value.ToString
            txtFields1.Text = grdDataGrid.CurrentRow.Cells.Item(1).Value.ToString
            txtFields2.Text = grdDataGrid.CurrentRow.Cells.Item(2).Value.ToString
            On Error Resume Next
            grdDataGrid.Rows.Item(IndexActual).DefaultCellStyle.BackColor = Color.White
            ' Set to 0 first so that, if reading CurrentRow fails under Resume Next, the index
            ' stays 0.
            IndexActual = 0
            IndexActual = grdDataGrid.CurrentRow.Index
            grdDataGrid.Rows.Item(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue
            IndexAnterior = IndexActual
        End If
    End Sub

    Private Sub grdDataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDataGrid.KeyDown
        Teclas(4, e.KeyCode)
        If e.KeyCode = Keys.Enter Then
            If grdDataGrid.RowCount > 0 Then
                txtFields0.Text = grdDataGrid.CurrentRow.Cells.Item(0).Value.ToString
                txtFields1.Text = grdDataGrid.CurrentRow.Cells.Item(1).Value.ToString
                txtFields2.Text = grdDataGrid.CurrentRow.Cells.Item(2).Value.ToString
                On Error Resume Next
                grdDataGrid.Rows.Item(IndexActual).DefaultCellStyle.BackColor = Color.White
                IndexActual = 0
                IndexActual = grdDataGrid.CurrentRow.Index
                grdDataGrid.Rows.Item(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue
                IndexAnterior = IndexActual
                ' Only set when a row below exists, the case where the grid's own Enter handling
                ' moves the current cell down one row.
                If grdDataGrid.CurrentRow IsNot Nothing AndAlso grdDataGrid.CurrentRow.Index < grdDataGrid.RowCount - 1 Then ApretoEnter = True
            End If
        End If
    End Sub

    Private Sub grdDataGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDataGrid.SelectionChanged
        If grdDataGrid.RowCount > 0 Then
            If ApretoEnter = True Then
                On Error Resume Next
                ' Steps back one row so the row just loaded into the boxes stays current after the
                ' grid's Enter move.
                grdDataGrid.CurrentCell = grdDataGrid.Rows(grdDataGrid.CurrentRow.Index - 1).Cells("codigo")
                grdDataGrid.Refresh()
                grdDataGrid.Rows(grdDataGrid.CurrentRow.Index).Selected = True
                ApretoEnter = False
            End If
        End If
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        ' Teclas calls this handler directly on F8, so this check keeps the search closed while
        ' Add or Modify has disabled the button.
        If Me.Command2.Enabled = False Then Exit Sub
        ' Sel is set to 8 before ItemSel is shown; afterwards Salida decides whether to continue
        ' and NroItem holds the code to look for.
        Sel = 8
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            ' Keeps the row that was current before the search so its highlight can be cleared
            ' afterwards.
            IndexAnterior = grdDataGrid.CurrentRow.Index
            For i As Integer = 0 To grdDataGrid.RowCount - 1
                grdDataGrid.ClearSelection()
                ' Both sides are upper-cased and compared with Like, so any pattern characters in
                ' NroItem act as wildcards; the first match wins.
                If UCase(grdDataGrid.Rows(i).Cells("Codigo").Value.ToString) Like UCase(NroItem) Then
                    grdDataGrid.Refresh()
                    grdDataGrid.CurrentCell = grdDataGrid.Rows(i).Cells(0)
                    IndexActual = i
                    Exit For
                End If
            Next i

            If grdDataGrid.RowCount > 0 Then
                On Error Resume Next
                grdDataGrid.Rows.Item(IndexAnterior).DefaultCellStyle.BackColor = Color.White
                ' If no row matched, CurrentRow is unchanged and the boxes are filled from the row
                ' that was already current.
                IndexActual = 0
                IndexActual = grdDataGrid.CurrentRow.Index
                grdDataGrid.Rows.Item(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue
                txtFields0.Text = grdDataGrid.CurrentRow.Cells.Item(0).Value.ToString
                txtFields1.Text = grdDataGrid.CurrentRow.Cells.Item(1).Value.ToString
                txtFields2.Text = grdDataGrid.CurrentRow.Cells.Item(2).Value.ToString
            End If
        End If
        grdDataGrid.Focus()
    End Sub

End Class
