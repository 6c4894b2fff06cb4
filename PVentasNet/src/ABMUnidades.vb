' Maintains the Unidades table (Codigo, Unidad, Observaciones) through an MDI child form that
' shows every row in a grid and edits one row at a time in three text boxes. Load fills a
' DataTable bound to the grid. Add and Modify switch the form into edit mode, and Update runs an
' INSERT or UPDATE chosen by ABMSel. Delete, Update and Refresh each clear the table and refill
' it, which is what refreshes the grid. Key handling from the text boxes, the grid and the form is
' funnelled through Teclas, and the grid handlers track the light-blue highlighted row in
' IndexActual and IndexAnterior.
Imports System.Data.OleDb
Friend Class ABMUnidades
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Edit mode selector read by CmdUpdate_Click: 1 after Add (INSERT), 2 after Modify (UPDATE),
    ''' and 0 once editing ends or is cancelled.
    ''' </summary>
    Dim ABMSel As Byte
    Dim vali As New Validar
    Dim ModoEdicion As Boolean
    Dim Res As Boolean
    ''' <summary>
    ''' Set by the grid's Enter handling so that the next SelectionChanged steps back one row.
    ''' </summary>
    Dim ApretoEnter As Boolean
#Disable Warning BC42021
    ''' <summary>
    ''' IndexActual is the grid row currently painted light blue; IndexAnterior is the row
    ''' highlighted before it, so both can be repainted white.
    ''' </summary>
    Dim IndexActual, IndexAnterior As Long
#Enable Warning BC42021

    ''' <summary>
    ''' Rows come ordered by codigo, which lets CmdAdd_Click take the last row as the highest
    ''' existing code.
    ''' </summary>
    Dim UnidadesdbAdapter As New OleDbDataAdapter("Select * from Unidades order by codigo", dbConnection)
    Dim UnidadesdbDataset As New DataSet
    Dim UnidadesdbDatatable As New DataTable
    Dim UnidadesdbDataRow As DataRow
    ''' <summary>
    ''' One command object is shared by delete and save; each use clears its parameters before
    ''' adding new ones.
    ''' </summary>
    Dim cmd As New OleDbCommand
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()

        ' Required for Windows Form Designer support
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        MdiParent = Principal
        Principal.Show()
    End Sub


    ''' <summary>
    ''' Enters modify mode for the row loaded into the text boxes; nothing happens if no row has
    ''' been loaded.
    ''' </summary>
    Private Sub CmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModif.Click
        Try
            If txtFields0.Text = "" Then
                Exit Sub
            End If
            ModoEdicion = True
            ABMSel = 2
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            ' The code stays read-only because the UPDATE uses it in its WHERE clause to find the
            ' row.
            txtFields0.ReadOnly = True
            txtFields1.ReadOnly = False
            txtFields2.ReadOnly = False
            ' Command2 is disabled while editing, and Command2_Click also returns early when it is
            ' disabled.
            Command2.Enabled = False
            grdDataGrid.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub ABMUnidades_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' If the grid has no rows, selecting Rows(0) raises an error that is skipped here.
        On Error Resume Next
        grdDataGrid.Focus()
        grdDataGrid.Rows(0).Cells(0).Selected = True
    End Sub


    Private Sub ABMUnidades_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate

    End Sub


    Private Sub ABMUnidades_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' FillSchema loads the table's key and column metadata into the dataset, while the rows
        ' themselves go into the separate UnidadesdbDatatable that the grid is bound to.
        UnidadesdbAdapter.FillSchema(UnidadesdbDataset, SchemaType.Source, "Unidades")
        UnidadesdbAdapter.Fill(UnidadesdbDatatable)
        ' With Resume Next, Err holds whichever error happened last in the two calls above, and it
        ' is shown only once.
        If Err.Number <> 0 Then MsgBox(Err.Description)
        grdDataGrid.DataSource = UnidadesdbDatatable
        grdDataGrid.Focus()
        grdDataGrid.Rows(0).Cells(0).Selected = True
    End Sub


    Private Sub ABMUnidades_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize


    End Sub


    ''' <summary>
    ''' Suggests the next code as one more than the code in the last row, then enters add mode. For
    ''' example, if the last row has code 5 the field shows 6, and on an empty table it shows 1.
    ''' </summary>
    Private Sub CmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Try
            Dim aux As Integer
            If (UnidadesdbDatatable.Rows.Count = 0) Then
                txtFields0.Text = 1
            Else
                UnidadesdbDataRow = UnidadesdbDatatable.Rows.Item(UnidadesdbDatatable.Rows.Count - 1)
                With UnidadesdbDataRow
                    aux = .Item(0)
                End With
                txtFields0.Text = aux + 1
            End If

            ABMSel = 1
            ModoEdicion = True
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            ' Unlike modify mode, the code stays editable here, so the user may replace the
            ' suggested value.
            txtFields0.ReadOnly = False
            txtFields1.ReadOnly = False
            txtFields2.ReadOnly = False
            Command2.Enabled = False
            txtFields0.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub CmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Try
            If txtFields0.Text = "" Then
                Exit Sub
            End If
            ' Anything other than No in the confirmation dialog goes ahead with the delete.
            If MsgBox("¿Esta Seguro de Eliminar el Registro Seleccionado?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            Else
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "DELETE Unidades.* from Unidades WHERE Codigo=@Codigo"
                cmd.Parameters.Clear()
                ' The text of the code field is passed as a SmallInt parameter, and it is the only
                ' parameter in the statement.
                cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = txtFields0.Text
                cmd.Connection = dbConnection
                dbConnection.Open()
                cmd.ExecuteNonQuery()
                dbConnection.Close()

                ' Clearing the table first keeps Fill from adding the reloaded rows on top of the
                ' old ones.
                UnidadesdbDatatable.Clear()

                UnidadesdbAdapter.Fill(UnidadesdbDatatable)

            End If

        Catch ex As Exception
            ' Closing here releases the connection if the command failed after Open.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Works as cancel. It leaves edit mode, restores the normal buttons, empties and locks the
    ''' fields, and reloads the table, so nothing typed is saved.
    ''' </summary>
    Private Sub CmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        Try
            ModoEdicion = False
            ABMSel = 0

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

            UnidadesdbDatatable.Clear()
            UnidadesdbAdapter.Fill(UnidadesdbDatatable)

            grdDataGrid.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        Try
            ' Only the code and unit are required; observations may be left empty.
            If txtFields0.Text = "" Or txtFields1.Text = "" Then
                MsgBox("Debe completar los Campos Coloreados", MsgBoxStyle.Information)
                Exit Sub
            End If


            cmd.CommandType = CommandType.Text
            Select Case ABMSel

                Case 1
                    ' OleDb binds parameters by position, not by name, so the Add calls below must
                    ' follow the order of the question marks.
                    cmd.CommandText = "INSERT INTO Unidades (Codigo, Unidad, Observaciones) VALUES (?,?,?)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(txtFields0.Text)
                    cmd.Parameters.Add("@Unidad", OleDbType.WChar, 10).Value = txtFields1.Text
                    cmd.Parameters.Add("@Obs", OleDbType.WChar, 20).Value = txtFields2.Text
                Case 2
                    ' The parameters here must be added in the order of the SET columns first and
                    ' then the WHERE code.
                    cmd.CommandText = "UPDATE Unidades SET Unidad= ?, Observaciones= ? " + "WHERE Codigo = ?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@Unidad", OleDbType.WChar, 10).Value = txtFields1.Text
                    cmd.Parameters.Add("@Obs", OleDbType.WChar, 20).Value = txtFields2.Text
                    ' In modify mode txtFields0 is read-only, so the code it holds picks the row
                    ' that is changed.
                    cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(txtFields0.Text)
            End Select
            cmd.Connection = dbConnection
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            ' The connection is opened only around each command and closed again right away.
            dbConnection.Close()

            ABMSel = 0
            ModoEdicion = False

            UnidadesdbDatatable.Clear()
            UnidadesdbAdapter.Fill(UnidadesdbDatatable)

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


            Dim i As Integer
            ' After reloading, this finds and selects the saved row. The cell text is compared
            ' with the code normalised through Val, so an entered "07" becomes "7" and matches a
            ' cell that shows 7.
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
    ''' Shared key handler. Index tells which control the key came from: 0 to 2 are the text fields,
    ''' 3 is the form and 4 is the grid. Several keys can act in one call, because each check is a
    ''' separate If.
    ''' </summary>
    Sub Teclas(ByRef Index As Short, ByRef KeyCode As Short)

        On Error Resume Next

        ' Key code 119 opens the item search, but only from the code field.
        If KeyCode = 119 And Index = 0 Then
            Command2_Click(Command2, New System.EventArgs())
        End If


        'ESC
        If KeyCode = 27 Then
            txtFields0.Text = ""
            txtFields1.Text = ""
            txtFields2.Text = ""

            grdDataGrid.Focus()
            ' Both tracked rows are painted white to remove the highlight; a row index that no
            ' longer exists is skipped by Resume Next.
            grdDataGrid.Rows(IndexAnterior).DefaultCellStyle.BackColor = Color.White
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White
            grdDataGrid.ClearSelection()
            grdDataGrid.Rows(0).Cells(0).Selected = True

        End If


        'F12
        If KeyCode = 123 Then
            Me.Close()
        End If


        ' In edit mode Enter moves through the fields in order, code then unit, and on the last
        ' field it puts focus on the save button.
        If KeyCode = 13 And ModoEdicion And Index = 0 Then
            SendKeys.Send("{TAB}")
        ElseIf KeyCode = 13 And ModoEdicion And Index = 1 Then
            SendKeys.Send("{TAB}")
        ElseIf KeyCode = 13 And ModoEdicion And Index = 2 Then
            cmdUpdate.Focus()
        End If

        If KeyCode = 39 Then
        End If
        If KeyCode = 37 Then
        End If
    End Sub

    Private Sub txtFields0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields0.KeyDown
        Teclas(0, e.KeyCode)
    End Sub

    Private Sub txtFields0_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFields0.TextChanged

    End Sub

    Private Sub txtFields1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields1.KeyDown
        Teclas(1, e.KeyCode)
    End Sub

    Private Sub txtFields2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields2.KeyDown
        Teclas(2, e.KeyCode)
    End Sub

    Private Sub ABMUnidades_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Teclas(3, e.KeyCode)
    End Sub

    Private Sub grdDataGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDataGrid.CellClick
        If grdDataGrid.RowCount > 0 Then
            ' Copies the clicked row into the edit fields without changing the edit mode.
            txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
            txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString
            txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString

            On Error Resume Next
            ' The previously highlighted row is painted white before the new current row is
            ' painted light blue.
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White
            IndexActual = 0

            IndexActual = grdDataGrid.CurrentRow.Index
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue
            IndexAnterior = IndexActual
        End If
    End Sub

    ''' <summary>
    ''' Teclas runs first, so Esc or F12 act before the Enter handling below.
    ''' </summary>
    Private Sub grdDataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDataGrid.KeyDown
        Teclas(4, e.KeyCode)
        If e.KeyCode = Keys.Enter Then
            If grdDataGrid.RowCount > 0 Then
                txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
                txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString
                txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString

                On Error Resume Next
                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White
                IndexActual = 0

                IndexActual = grdDataGrid.CurrentRow.Index
                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue
                IndexAnterior = IndexActual
            End If

            ' After this handler the grid's own Enter moves the current row down by one. Setting
            ' the flag, except on the last row, makes SelectionChanged move it back so the loaded
            ' row stays current.
            If grdDataGrid.CurrentRow IsNot Nothing AndAlso grdDataGrid.CurrentRow.Index < grdDataGrid.RowCount - 1 Then ApretoEnter = True
        End If

    End Sub

    Private Sub grdDataGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDataGrid.SelectionChanged
        If grdDataGrid.RowCount > 0 Then
            If ApretoEnter Then
                On Error Resume Next
                ' Moves the current cell to the row above, and the flag is cleared so this
                ' correction happens only once per Enter.
                grdDataGrid.CurrentCell = grdDataGrid.Rows(grdDataGrid.CurrentRow.Index - 1).Cells("codigo")
                grdDataGrid.Refresh()
                grdDataGrid.Rows(grdDataGrid.CurrentRow.Index).Selected = True
                ApretoEnter = False
            End If
        End If
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click

        ' This guard also covers the call made from Teclas while editing.
        If Not Command2.Enabled Then Exit Sub

        ' Sets the shared Sel to 7 before ItemSel is shown as a modal dialog, and disposes the
        ' dialog once it closes.
        Sel = 7
        ItemSel.ShowDialog()
        ItemSel.Dispose()

        ' When Salida is set, the grid row whose Codigo matches NroItem (case-insensitive, Like
        ' pattern) becomes the current cell.
        If Salida Then
            IndexAnterior = grdDataGrid.CurrentRow.Index
            Dim i As Integer
            For i = 0 To grdDataGrid.RowCount - 1
                grdDataGrid.ClearSelection()
                If UCase(grdDataGrid.Rows(i).Cells("Codigo").Value.ToString) Like UCase(NroItem) Then
                    grdDataGrid.Refresh()
                    grdDataGrid.CurrentCell = grdDataGrid.Rows(i).Cells(0)
                    IndexActual = i
                    Exit For
                End If
            Next

            If grdDataGrid.RowCount > 0 Then
                On Error Resume Next
                ' Removes the highlight from the row that was current before the search, then
                ' highlights the row that was found and loads it into the fields.
                grdDataGrid.Rows(IndexAnterior).DefaultCellStyle.BackColor = Color.White
                IndexActual = 0

                IndexActual = grdDataGrid.CurrentRow.Index
                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue

                txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
                txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString
                txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString
            End If

        End If
        grdDataGrid.Focus()
    End Sub

End Class
