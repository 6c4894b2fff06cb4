' Maintains the Marcas table through an MDI child form: a grid bound to a DataTable that the
' adapter fills in codigo order, three text boxes for Codigo, Marca and Observaciones, and buttons
' that switch between browsing and editing. Add and Modify set ABMSel and ModoEdicion and swap the
' visible buttons. Update then runs a parameterised INSERT or UPDATE, and Delete runs a DELETE,
' each opening and closing the shared InicioCarga.dbConnection around one command before refilling
' the table. Refresh leaves edit mode and restores browsing, key presses from every control go
' through Teclas, and the search button reads its answer back from InicioCarga.
Imports System.Data.OleDb
Imports System.Data
Imports System
Imports System.Runtime.InteropServices.Marshal

Friend Class ABMMarcas
    Inherits System.Windows.Forms.Form
    Dim vali As New Validar
    ''' <summary>
    ''' True between Add or Modify and Update or Refresh; Teclas reads it to decide whether Enter
    ''' moves through the text boxes.
    ''' </summary>
    Dim ModoEdicion As Boolean
    ''' <summary>
    ''' Pending operation read by CmdUpdate_Click: 0 idle, 1 insert, 2 update.
    ''' </summary>
    Dim ABMSel As Byte
    Dim Res As Boolean
    Dim ApretoEnter As Boolean
    ''' <summary>
    ''' Grid row currently painted LightBlue; the click, Enter and search handlers repaint it White
    ''' before highlighting a new row, and Escape in Teclas clears it.
    ''' </summary>
    Dim IndexActual As Long
    ''' <summary>
    ''' Row highlighted before the last move, repainted White by Escape and by the search.
    ''' </summary>
    Dim IndexAnterior As Long

    ' Declaracion de Objetos ADO.NET
    Dim MarcasdbAdapter As New OleDb.OleDbDataAdapter("Select * from Marcas order by codigo", InicioCarga.dbConnection)
    Dim MarcasdbDataset As New DataSet
    ''' <summary>
    ''' The grid is bound to this table, not to the dataset, so every reload is a Clear followed by
    ''' a Fill of this table.
    ''' </summary>
    Dim MarcasdbDatatable As New DataTable
    Dim MarcasdbDataRow As DataRow
    ''' <summary>
    ''' Shared command used only by Delete; its parameters are cleared before each use.
    ''' </summary>
    Dim cmd As New OleDbCommand

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' Principal is the MDI container, which is shown so that this child has a parent window to
        ' appear in.
        Me.MdiParent = Principal
        Principal.Show()
    End Sub

    Private Sub CmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModif.Click
        ' Modifying needs a record loaded from the grid; the empty check stops edit mode on a
        ' blank form.
        If txtFields0.Text = "" Then
            Exit Sub
        End If
        Try
            ModoEdicion = True
            ABMSel = 2
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            ' The code is the key in the UPDATE's WHERE clause, so it stays read-only while only
            ' Marca and Observaciones are editable.
            txtFields0.ReadOnly = True
            txtFields1.ReadOnly = False
            txtFields2.ReadOnly = False
            ' Disabling the search button also blocks F8, because Command2_Click returns early
            ' when the button is disabled.
            Command2.Enabled = False
            grdDataGrid.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ABMMarcas_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' With an empty grid Rows(0) throws, and Resume Next skips it so activation continues.
        On Error Resume Next
        grdDataGrid.Focus()
        grdDataGrid.Rows(0).Cells(0).Selected = True
    End Sub

    Private Sub ABMMarcas_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate

    End Sub

    Private Sub ABMMarcas_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' The schema goes into the dataset while the rows go into the bound table; the Err check
        ' covers both calls because Resume Next lets errors pass.
        MarcasdbAdapter.FillSchema(MarcasdbDataset, SchemaType.Source, "Marcas")
        MarcasdbAdapter.Fill(MarcasdbDatatable)
        If Err.Number <> 0 Then MsgBox(Err.Description)
        grdDataGrid.DataSource = MarcasdbDatatable
        grdDataGrid.Focus()
        grdDataGrid.Rows(0).Cells(0).Selected = True
    End Sub

    Private Sub ABMMarcas_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

    End Sub

    Private Sub CmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Try
            ' The next code is one more than the code in the last row. The adapter orders by
            ' codigo, so with codes 1, 2 and 5 the last row gives 5 and the field shows 6; an
            ' empty table starts at 1.
            If MarcasdbDatatable.Rows.Count = 0 Then
                txtFields0.Text = 1
            Else
                MarcasdbDataRow = MarcasdbDatatable.Rows(MarcasdbDatatable.Rows.Count - 1)
                With MarcasdbDataRow
                    Dim Numero As Integer = .Item(0)
                    txtFields0.Text = Numero + 1
                End With
            End If
            ABMSel = 1
            ModoEdicion = True
            cmdAdd.Visible = False
            cmdModif.Visible = False
            cmdDelete.Visible = False
            cmdClose.Visible = False
            cmdUpdate.Visible = True
            cmdRefresh.Visible = True
            ' Unlike Modify, Add leaves the code editable so the user can change the suggested
            ' number.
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
        Dim response As MsgBoxResult
        Try
            If txtFields0.Text = "" Then
                Exit Sub
            End If
            ' Nothing is deleted unless the user answers Yes.
            response = MsgBox("¿Esta Seguro de Eliminar el Registro Seleccionado?", MsgBoxStyle.YesNo)
            If response = MsgBoxResult.No Then
                Exit Sub
            End If
            cmd.CommandType = System.Data.CommandType.Text
            ' OleDb binds ? markers by position, not by name, so the single parameter fills the
            ' Codigo condition.
            cmd.CommandText = "DELETE Marcas.* from Marcas WHERE Codigo=?"
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@Codigo", OleDbType.SmallInt).Value = txtFields0.Text
            cmd.Connection = InicioCarga.dbConnection
            ' The connection is opened only for this one command and closed again; the Catch also
            ' closes it so a later Open does not meet an open connection.
            InicioCarga.dbConnection.Open()
            cmd.ExecuteNonQuery()
            InicioCarga.dbConnection.Close()
            ' Clearing before Fill reloads the table so the deleted row disappears from the bound
            ' grid.
            MarcasdbDatatable.Clear()
            MarcasdbAdapter.Fill(MarcasdbDatatable)
        Catch ex As Exception
            InicioCarga.dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Acts as cancel: no data is written, edit state and fields are reset, and the table is
    ''' reloaded from the database.
    ''' </summary>
    Private Sub CmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        Try
            ModoEdicion = False
            ABMSel = 0
            InicioCarga.dbConnection.Close()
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
            MarcasdbDatatable.Clear()
            MarcasdbAdapter.Fill(MarcasdbDatatable)
            grdDataGrid.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        Try
            ' Only Codigo and Marca are required; Observaciones may be empty.
            If txtFields0.Text = "" Or txtFields1.Text = "" Then
                MsgBox("¡Debe completar los Campos Coloreados!", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' This local command hides the class field cmd, so Delete's command and parameters are
            ' not touched here.
            Dim cmd As New OleDbCommand
            cmd.CommandType = System.Data.CommandType.Text

            With cmd
                ' Parameters are added in the order of the ? markers, because OleDb matches them
                ' by position: INSERT takes code, brand, notes, while UPDATE takes brand, notes,
                ' then code for the WHERE. Swapping the Add calls would write values into the
                ' wrong columns.
                Select Case ABMSel
                    Case 1
                        .CommandText = "INSERT INTO Marcas (Codigo, Marca, Observaciones) VALUES (?, ?, ?)"
                        .Parameters.Clear()
                        ' Val turns the text into a number; text such as "07" becomes 7.
                        .Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(txtFields0.Text)
                        .Parameters.Add("@Marca", OleDbType.WChar, 20).Value = txtFields1.Text
                        .Parameters.Add("@Obs", OleDbType.WChar, 50).Value = txtFields2.Text
                    Case 2
                        .CommandText = "UPDATE Marcas SET Marca= ?, Observaciones= ? WHERE Codigo = ?"
                        .Parameters.Clear()
                        .Parameters.Add("@Marca", OleDbType.WChar, 20).Value = txtFields1.Text
                        .Parameters.Add("@Obs", OleDbType.WChar, 50).Value = txtFields2.Text
                        .Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(txtFields0.Text)
                End Select
                .Connection = InicioCarga.dbConnection
                InicioCarga.dbConnection.Open()
                .ExecuteNonQuery()
                InicioCarga.dbConnection.Close()
                ABMSel = 0
                ModoEdicion = False
                ' The grid is reloaded so the new or changed row appears in its codigo position
                ' before the code is searched for.
                MarcasdbDatatable.Clear()
                MarcasdbAdapter.Fill(MarcasdbDatatable)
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
                Dim I32 As Integer
                ' Finds the saved record and selects it. The pattern is the numeric code as text,
                ' so "07" searches for "7" and matches the cell "7"; without wildcards Like
                ' compares the whole value.
                For I32 = 0 To grdDataGrid.RowCount - 1
                    grdDataGrid.ClearSelection()
                    If UCase(grdDataGrid.Rows(I32).Cells("Codigo").Value.ToString) Like CStr(Val(txtFields0.Text)) Then
                        grdDataGrid.Refresh()
                        grdDataGrid.Rows(I32).Cells(0).Selected = True
                        IndexActual = I32
                        Exit For
                    End If
                Next
                grdDataGrid.Focus()

            End With
        Catch ex As Exception
            InicioCarga.dbConnection.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared key handler: Index tells which control raised the key (0 to 2 the text boxes, 3 the
    ''' form, 4 the grid).
    ''' </summary>
    Sub Teclas(ByRef Index As Short, ByRef KeyCode As Short)
        On Error Resume Next
        ' While editing, Enter moves from the code to the brand to the notes, and from the notes
        ' to the Update button.
        If KeyCode = System.Windows.Forms.Keys.Return And ModoEdicion And Index = 0 Then
            SendKeys.Send("{TAB}")
        ElseIf KeyCode = System.Windows.Forms.Keys.Return And ModoEdicion And Index = 1 Then
            SendKeys.Send("{TAB}")
        ElseIf KeyCode = System.Windows.Forms.Keys.Return And ModoEdicion And Index = 2 Then
            cmdUpdate.Focus()
        End If
        ' F8 opens the search only from the code box; the call goes through Command2_Click, which
        ' still refuses when the button is disabled.
        If KeyCode = System.Windows.Forms.Keys.F8 And Index = 0 Then Command2_Click(Command2, New System.EventArgs())
        ' Escape clears the fields, removes both highlights and puts the selection back on the
        ' first row; Resume Next covers an empty grid.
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
        If KeyCode = System.Windows.Forms.Keys.F12 Then
            Me.Close()
        ElseIf KeyCode = System.Windows.Forms.Keys.Right Then
        ElseIf KeyCode = System.Windows.Forms.Keys.Left Then
        End If
    End Sub

    Private Sub txtFields0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields0.KeyDown
        Call Teclas(0, e.KeyCode)
    End Sub

    Private Sub txtFields1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields1.KeyDown
        Call Teclas(1, e.KeyCode)
    End Sub

    Private Sub txtFields1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFields1.TextChanged

    End Sub

    Private Sub txtFields2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields2.KeyDown
        Call Teclas(2, e.KeyCode)
    End Sub

    Private Sub txtFields2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFields2.TextChanged

    End Sub

    Private Sub ABMMarcas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Call Teclas(3, e.KeyCode)
    End Sub

    Private Sub grdDataGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDataGrid.CellClick
        If grdDataGrid.RowCount > 0 Then

            ' The grid columns are read by position: 0 code, 1 brand, 2 notes, matching the order
            ' of the text boxes.
            txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString()
            txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString()
            txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString()

            On Error Resume Next
            ' The old highlighted row is painted White before the clicked row becomes LightBlue,
            ' so only one row stays highlighted.
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White
            IndexActual = Nothing
            IndexActual = grdDataGrid.CurrentRow.Index
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue
            IndexAnterior = IndexActual
        End If
    End Sub


    Private Sub grdDataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDataGrid.KeyDown
        ' Teclas runs first, so Escape and F12 also work from the grid, before the Enter-only
        ' loading below.
        Call Teclas(4, e.KeyCode)

        If e.KeyCode = Keys.Enter Then
            If grdDataGrid.RowCount > 0 Then
                txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString()
                txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString()
                txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString()

                On Error Resume Next
                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White
                IndexActual = Nothing
                IndexActual = grdDataGrid.CurrentRow.Index
                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue
                IndexAnterior = IndexActual
            End If
            ' This flag is read and reset by the next SelectionChanged, so only the row change
            ' caused by this Enter is undone. It is set only when there is a row below to move to.
            If grdDataGrid.CurrentRow IsNot Nothing AndAlso grdDataGrid.CurrentRow.Index < grdDataGrid.RowCount - 1 Then ApretoEnter = True
        End If
    End Sub

    ''' <summary>
    ''' Enter in a DataGridView moves the current cell one row down. When the grid's Enter handler
    ''' has set the flag, this moves it back up: Enter on row 3 moves to row 4, and here the cell
    ''' returns to row 3, keeping the loaded record selected.
    ''' </summary>
    Private Sub grdDataGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDataGrid.SelectionChanged
        If grdDataGrid.RowCount > 0 Then
            If ApretoEnter = True Then
                On Error Resume Next
                grdDataGrid.CurrentCell = grdDataGrid.Rows(grdDataGrid.CurrentRow.Index - 1).Cells("codigo")
                grdDataGrid.Refresh()
                grdDataGrid.Rows(grdDataGrid.CurrentRow.Index).Selected = True
                ApretoEnter = False
            End If
        End If

    End Sub

    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        ' Also reached from F8 in Teclas, which does not check the button, so this guard keeps the
        ' search off during editing.
        If Command2.Enabled = False Then
            Exit Sub
        End If

        ' The value 6 is left in InicioCarga.Sel before the modal ItemSel dialog is shown, and the
        ' dialog is disposed once it closes.
        InicioCarga.Sel = 6
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        ' Salida and NroItem are read from InicioCarga once the dialog has closed; only when
        ' Salida is True is a code searched for.
        If InicioCarga.Salida = True Then
            IndexAnterior = grdDataGrid.CurrentRow.Index
            Dim I32 As Integer
            For I32 = 0 To grdDataGrid.RowCount - 1
                grdDataGrid.ClearSelection()
                ' Both sides are upper-cased, so the match ignores case; the matching row becomes
                ' the current cell, which then drives the highlight and field loading below.
                If UCase(grdDataGrid.Rows(I32).Cells("Codigo").Value.ToString) Like UCase(InicioCarga.NroItem) Then
                    grdDataGrid.Refresh()
                    grdDataGrid.CurrentCell = grdDataGrid.Rows(I32).Cells(0)
                    IndexActual = I32
                    Exit For
                End If
            Next
            If grdDataGrid.RowCount > 0 Then
                On Error Resume Next
                grdDataGrid.Rows(IndexAnterior).DefaultCellStyle.BackColor = Color.White
                IndexActual = Nothing
                IndexActual = grdDataGrid.CurrentRow.Index
                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue
                txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString()
                txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString()
                txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString()
            End If
        End If
        grdDataGrid.Focus()
    End Sub
End Class
