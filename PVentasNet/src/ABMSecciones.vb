' Maintains the Secciones table from a Windows Forms screen: rows are read ordered by codigo into
' a grid, a chosen row is copied into three text boxes, and rows are inserted, updated or deleted
' through parameterized OleDb commands. ABMSel and ModoEdicion carry the mode between clicks: Add
' sets 1, Modify sets 2, and Update or Refresh reset both, while Update reads ABMSel to pick
' INSERT or UPDATE. After every write the bound DataTable is cleared and refilled. Each text box,
' the form and the grid send key presses through Teclas with an index identifying the source.
' IndexActual and IndexAnterior remember which grid row carries the LightBlue highlight so it can
' be reset to white.
Imports System.Data.OleDb

Friend Class ABMSecciones
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Mode selector read by CmdUpdate_Click: 1 after Add, 2 after Modify, 0 after Update or
	''' Refresh.
	''' </summary>
	Dim ABMSel As Byte
	Dim vali As New Validar()
	''' <summary>
	''' True while an add or modify is pending; Teclas turns Enter into field-to-field moves only
	''' while it is set.
	''' </summary>
	Dim ModoEdicion As Boolean
	Dim Res As Boolean
	''' <summary>
	''' Set by grid KeyDown on Enter when the current row is not the last; SelectionChanged consumes
	''' it once and clears it.
	''' </summary>
	Dim ApretoEnter As Boolean
    ''' <summary>
    ''' Row currently painted LightBlue; cleared back to white before another row is painted.
    ''' </summary>
    Dim IndexActual As Long
    Dim IndexAnterior As Long

    ''' <summary>
    ''' The ORDER BY codigo matters: CmdAdd_Click takes the last row as the highest code.
    ''' </summary>
    Dim SeccionesdbAdapter As OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Secciones order by codigo", InicioCarga.dbConnection)
    ''' <summary>
    ''' Receives only the schema from FillSchema; the grid is bound to the separate DataTable below,
    ''' which never gets a primary key.
    ''' </summary>
    Dim SeccionesdbDataset As DataSet = New DataSet()
    Dim SeccionesdbDatatable As DataTable = New DataTable()
    Private SeccionesdbDataRow As DataRow


    ''' <summary>
    ''' Used only by CmdDelete_Click; CmdUpdate_Click declares its own local command of the same
    ''' name.
    ''' </summary>
    Dim cmd As New OleDb.OleDbCommand

	''' <summary>
	''' Makes the form an MDI child of Principal and shows Principal, so this screen opens inside
	''' the main window.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'El Diseñador de Windows Forms requiere esta llamada.
		InitializeComponent()
		Me.MdiParent = My.Forms.Principal
		My.Forms.Principal.Show()
	End Sub

    Private Sub CmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModif.Click
		Try
			' Modify needs a row already loaded into the fields; an empty code means nothing was
			' chosen.
			If txtFields0.Text = "" Then Exit Sub
			ModoEdicion = True
			ABMSel = 2
			cmdAdd.Visible = False
			cmdModif.Visible = False
			cmdDelete.Visible = False
			cmdClose.Visible = False
			cmdUpdate.Visible = True
			cmdRefresh.Visible = True
			' The code stays read-only because it is the WHERE key of the UPDATE; only name and
			' observations may change.
			txtFields0.ReadOnly = True
            txtFields1.ReadOnly = False
            txtFields2.ReadOnly = False
            Command2.Enabled = False
            grdDataGrid.Focus()
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub
	
    Private Sub ABMSecciones_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        ' On Error Resume Next lets an empty grid, where Rows(0) fails, pass silently.
        grdDataGrid.Focus()
        grdDataGrid.Rows(0).Cells(0).Selected = True

    End Sub

    Private Sub ABMSecciones_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate

    End Sub

    Private Sub ABMSecciones_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' With On Error Resume Next, a failure in either call leaves Err set and is shown here,
        ' and binding still goes ahead.
        SeccionesdbAdapter.FillSchema(SeccionesdbDataset, SchemaType.Source, "Secciones")
        SeccionesdbAdapter.Fill(SeccionesdbDatatable)
        If Err.Number <> 0 Then MsgBox(Err.Description)


        grdDataGrid.DataSource = SeccionesdbDatatable
        grdDataGrid.Focus()
        grdDataGrid.Rows(0).Cells(0).Selected = True


    End Sub

    Private Sub ABMSecciones_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub CmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Try

            Dim CodigoSeccionInt As Integer
            ' Proposes the next code: an empty table gives 1, otherwise the last row's first
            ' column plus one; with codes 1, 2, 5 the proposal is 6, and gaps are never reused.
            If SeccionesdbDatatable.Rows.Count = 0 Then
                txtFields0.Text = 1
            Else
                SeccionesdbDataRow = SeccionesdbDatatable.Rows(SeccionesdbDatatable.Rows.Count - 1)
                With SeccionesdbDataRow
                    CodigoSeccionInt = .Item(0)
                End With
                txtFields0.Text = CodigoSeccionInt + 1
            End If

            ABMSel = 1
            ModoEdicion = True
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            ' Unlike Modify, the code box is editable so the proposed code can be overwritten
            ' before saving.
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

            If txtFields0.Text = "" Then Exit Sub
            Dim Ret As MsgBoxResult
            ' Only an explicit Yes continues; No leaves the row untouched.
            Ret = MsgBox("¿Esta Seguro de Eliminar el Registro Seleccionado?", MsgBoxStyle.YesNo)
            If Ret = MsgBoxResult.No Then Exit Sub
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "DELETE Secciones.* from Secciones WHERE Codigo=@Codigo"
            cmd.Parameters.Clear()
            ' OleDb binds parameters by position, so this single parameter fills @Codigo whatever
            ' its name.
            cmd.Parameters.Add("@Codigo", OleDb.OleDbType.[SmallInt]).Value = CStr(txtFields0.Text)
            cmd.Connection = dbConnection
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()
            ' Clear comes first because the table has no primary key, so Fill alone would append a
            ' second copy of every row.
            SeccionesdbDatatable.Clear()
            SeccionesdbAdapter.Fill(SeccionesdbDatatable)
        Catch Ex As Exception
            ' Closing here keeps the connection from staying open after a failed execute, since
            ' opening an already open connection throws on the next save or delete.
            dbConnection.Close()
            MsgBox(Ex.Message)
        End Try
    End Sub

    Private Sub CmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        Try
            ' Acts as Cancel: leaves edit mode, blanks the fields and reloads the grid, discarding
            ' nothing on the server.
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
            SeccionesdbDatatable.Clear()
            SeccionesdbAdapter.Fill(SeccionesdbDatatable)
            grdDataGrid.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        Try
            ' Code and name are required; observations may be empty.
            If txtFields0.Text = "" Or txtFields1.Text = "" Then
                MsgBox("¡Debe completar los Campos Coloreados!", MsgBoxStyle.Information)
                Exit Sub
            End If

            Dim cmd As New OleDb.OleDbCommand
            cmd.CommandType = CommandType.Text

            ' Parameters must be added in placeholder order; in the UPDATE the code comes last
            ' because the WHERE follows the SET. Val turns the code text into a number, so "12a"
            ' gives 12 and non-numeric text gives 0.
            Select Case ABMSel
                Case 1
                    cmd.CommandText = "INSERT INTO Secciones (Codigo, Seccion, Observaciones) VALUES (?, ?, ?)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@Codigo", OleDb.OleDbType.[SmallInt]).Value = Val(txtFields0.Text)
                    cmd.Parameters.Add("@Seccion", OleDb.OleDbType.[WChar], 30).Value = txtFields1.Text
                    cmd.Parameters.Add("@Obs", OleDb.OleDbType.[WChar], 20).Value = txtFields2.Text
                Case 2
                    cmd.CommandText = "UPDATE Secciones SET Seccion= ?, Observaciones= ? WHERE Codigo = ?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@Seccion", OleDb.OleDbType.[WChar], 30).Value = txtFields1.Text
                    cmd.Parameters.Add("@Obs", OleDb.OleDbType.[WChar], 20).Value = txtFields2.Text
                    cmd.Parameters.Add("@Codigo", OleDb.OleDbType.[SmallInt]).Value = Val(txtFields0.Text)

            End Select
            cmd.Connection = dbConnection
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()

            ABMSel = 0
            ModoEdicion = False
            SeccionesdbDatatable.Clear()
            SeccionesdbAdapter.Fill(SeccionesdbDatatable)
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
            Dim j As Integer
            ' Re-finds the saved row after the reload by comparing each Codigo cell with the
            ' normalized code; typing "007" gives Val 7, which matches a cell showing 7.
            For j = 0 To (grdDataGrid.RowCount - 1)
                grdDataGrid.ClearSelection()
                If UCase(grdDataGrid.Rows(j).Cells("Codigo").Value.ToString) Like CStr(Val(txtFields0.Text)) Then
                    grdDataGrid.Refresh()
                    grdDataGrid.Rows(j).Cells(0).Selected = True
                    IndexActual = j
                    Exit For
                End If
            Next j
            grdDataGrid.Focus()

        Catch ex As Exception
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub
	''' <summary>
	''' Index tells the source: 0 to 2 are the text boxes, 3 the form, 4 the grid. F8 from the code
	''' box opens the search, Escape clears the fields and highlights and reselects the first cell,
	''' F12 closes, and Enter in edit mode moves from field 0 or 1 to the next control and from
	''' field 2 to Update.
	''' </summary>
	Sub Teclas(ByRef Index As Short, ByRef KeyCode As Short)
        ' Keeps Escape working when the grid is empty or the tracked indexes point past the last
        ' row.
        On Error Resume Next
        If KeyCode = System.Windows.Forms.Keys.F8 And Index = 0 Then Command2_Click(Command2, New System.EventArgs())
        If KeyCode = System.Windows.Forms.Keys.Escape Then
            txtFields0.Text = ""
            txtFields1.Text = ""
            txtFields2.Text = ""

            grdDataGrid.Focus()
            grdDataGrid.Rows(IndexAnterior).DefaultCellStyle.BackColor = Color.White
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White
            grdDataGrid.ClearSelection()
            grdDataGrid.Rows(0).Cells(0).Selected = True

        End If
        If KeyCode = System.Windows.Forms.Keys.F12 Then Close()
        If KeyCode = System.Windows.Forms.Keys.Return And ModoEdicion And Index = 0 Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        ElseIf KeyCode = System.Windows.Forms.Keys.Return And ModoEdicion And Index = 1 Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        ElseIf KeyCode = System.Windows.Forms.Keys.Return And ModoEdicion And Index = 2 Then
            cmdUpdate.Focus()
        End If
        If KeyCode = System.Windows.Forms.Keys.Right Then
        End If
        If KeyCode = System.Windows.Forms.Keys.Left Then
        End If
	End Sub
	
    Private Sub txtFields0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields0.KeyDown
        Dim Index As Short = 0
        ' KeyCode excludes modifier keys, so Shift+F8 still matches F8 in Teclas.
        Dim KeyCode As Short = CShort(e.KeyCode)
        Teclas(Index, KeyCode)
    End Sub
	
    Private Sub txtFields1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields1.KeyDown
        Dim Index As Short = 1
        Dim KeyCode As Short = CShort(e.KeyCode)
        Teclas(Index, KeyCode)
    End Sub
	
    Private Sub txtFields2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields2.KeyDown
        Dim Index As Short = 2
        Dim KeyCode As Short = CShort(e.KeyCode)
        Teclas(Index, KeyCode)
    End Sub
	
    Private Sub txtFields2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFields2.TextChanged

    End Sub

    Private Sub ABMSecciones_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Index As Short = 3
        Dim KeyCode As Short = CShort(e.KeyCode)
        Teclas(Index, KeyCode)
    End Sub

  
    Private Sub grdDataGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDataGrid.CellClick
        If grdDataGrid.RowCount > 0 Then
            ' DBNull cells give an empty string through ToString, so empty columns load as blank
            ' fields.
            txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
            txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString
            txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString
            On Error Resume Next
            ' Removes the old highlight before painting the clicked row; IndexAnterior follows so
            ' Escape can clear it later.
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White
            IndexActual = Nothing
            IndexActual = grdDataGrid.CurrentRow.Index
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue
            IndexAnterior = IndexActual
        End If
    End Sub

    Private Sub grdDataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDataGrid.KeyDown
        Dim Index As Short = 4
        Dim KeyCode As Short = CShort(e.KeyCode)
        ' Teclas runs first, so Escape or F12 act before the Enter handling below.
        Teclas(Index, KeyCode)
        If e.KeyCode = Keys.Enter Then
            If grdDataGrid.RowCount >= 1 Then
                txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString
                txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString

                txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString
                On Error Resume Next
                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White
                IndexActual = Nothing
                IndexActual = grdDataGrid.CurrentRow.Index

                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue
                IndexAnterior = IndexActual
            End If
            ' On the last row Enter does not move the grid down, so there is nothing for
            ' SelectionChanged to undo and the flag stays clear.
            If grdDataGrid.CurrentRow IsNot Nothing AndAlso grdDataGrid.CurrentRow.Index < grdDataGrid.RowCount - 1 Then ApretoEnter = True
        End If

    End Sub

    Private Sub grdDataGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDataGrid.SelectionChanged
        If grdDataGrid.RowCount > 0 Then
            If ApretoEnter = True Then
                On Error Resume Next
                ' Steps the current cell back one row, e.g. Enter on row 3 moves the grid to row 4
                ' and this puts it back on row 3, keeping the loaded row current.
                grdDataGrid.CurrentCell = grdDataGrid.Rows(grdDataGrid.CurrentRow.Index - 1).Cells("codigo")
                grdDataGrid.Refresh()
                grdDataGrid.Rows(grdDataGrid.CurrentRow.Index).Selected = True
                ApretoEnter = False
            End If
        End If
    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        ' Teclas calls this handler directly on F8, bypassing the button's disabled state, so the
        ' check blocks searching during an edit.
        If Command2.Enabled = False Then Exit Sub
        Sel = 17
        ' The dialog is shown modally and disposed; Salida and NroItem are read after it closes.
        ItemSel.ShowDialog()
        ItemSel.Dispose()

        If Salida = True Then

            ' Recorded before the search moves the current cell, so its highlight can be cleared
            ' afterwards.
            IndexAnterior = grdDataGrid.CurrentRow.Index
            Dim j As Integer
            For j = 0 To (grdDataGrid.RowCount - 1)
                grdDataGrid.ClearSelection()
                ' Like compares the upper-cased text, so a pattern from NroItem matches regardless
                ' of case.
                If UCase(grdDataGrid.Rows(j).Cells("Codigo").Value.ToString) Like UCase(NroItem) Then

                    grdDataGrid.Refresh()
                    grdDataGrid.CurrentCell = grdDataGrid.Rows(j).Cells(0)
                    IndexActual = j
                    Exit For
                End If
            Next j

            ' Paints the found row, or the unchanged current row when nothing matched, and loads
            ' its values into the fields.
            If grdDataGrid.RowCount > 0 Then
                On Error Resume Next
                grdDataGrid.Rows(IndexAnterior).DefaultCellStyle.BackColor = Color.White
                IndexActual = Nothing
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
