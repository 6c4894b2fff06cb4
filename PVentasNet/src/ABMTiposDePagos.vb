' A Windows Forms screen for browsing and maintaining the TiposDePagos table (Codigo, TiposDePago,
' Observaciones) through the shared InicioCarga.dbConnection. The adapter fills TPagosdbDatatable,
' which is bound to the grid; clicking a row or pressing Enter on it copies the row into the three
' text boxes. Add and Modify set ABMSel and switch the buttons to edit mode, then cmdUpdate runs a
' parameterized INSERT or UPDATE, refills the table and restores browse mode, while cmdRefresh
' cancels. Each command opens the connection just before it runs and closes it right after.
' Keystrokes from every control are routed through Teclas with an index identifying the sender.
Option Strict Off
Option Explicit On
Partial Friend Class ABMTiposDePagos
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Stays 0 outside edit mode; cmdUpdate_Click reads it to choose between the INSERT and UPDATE
    ''' statements, and both cmdUpdate_Click and cmdRefresh_Click reset it to 0.
    ''' </summary>
    Private ABMSel As Byte ' 1 AGREGAR 2 MODIFICAR
	Private ReadOnly vali As New Validar ' CURSOR DE VALIDACIONES
	''' <summary>
	''' True between Add/Modify and Update/Refresh; Teclas only turns Enter into field-to-field
	''' navigation while it is set.
	''' </summary>
	Private ModoEdicion As Boolean ' ESTADO DEL GRILLA
	Private ReadOnly Res As Boolean
	''' <summary>
	''' Set by the grid's KeyDown when Enter is pressed above the last row, and consumed once by
	''' grdDataGrid_SelectionChanged.
	''' </summary>
	Private ApretoEnter As Boolean
	''' <summary>
	''' Index of the grid row painted LightBlue; the next selection repaints that row White before
	''' highlighting its own row.
	''' </summary>
	Private IndexActual As Long
	Private IndexAnterior As Long
	
	
	''' <summary>
	''' The ORDER BY keeps the last row holding the highest code, which cmdAdd_Click relies on to
	''' propose the next code.
	''' </summary>
	Private ReadOnly TPagosdbAdapter As New System.Data.OleDb.OleDbDataAdapter("Select * from TiposDePagos order by codigo", InicioCarga.dbConnection)
	Private ReadOnly TPagosdbDataset As New DataSet
	Private ReadOnly TPagosdbDatatable As New DataTable
	Private TPagosdbDataRow As DataRow
	Private ReadOnly cmd As New OleDb.OleDbCommand
	
	Private Sub cmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdModif.Click
        ' Modify only works on a record already loaded into the text boxes from the grid.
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

        ' The UPDATE matches on the code in this field, so the field stays read-only here.
        txtFields0.ReadOnly = True
        txtFields1.ReadOnly = False
        txtFields2.ReadOnly = False

        Command2.Enabled = False

        grdDataGrid.Focus()



	End Sub

    Private Sub ABMTiposDePagos_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Selecting Rows(0) throws when the table is empty, so errors are ignored here.
        On Error Resume Next
        grdDataGrid.Focus()
        grdDataGrid.Rows(0).Cells(0).Selected = True
    End Sub

    Private Sub ABMTiposDePagos_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate

    End Sub


    Private Sub ABMTiposDePagos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        On Error Resume Next

        ' Under Resume Next a failure in FillSchema does not stop Fill; the check below shows
        ' whatever error was raised by either call.
        TPagosdbAdapter.FillSchema(TPagosdbDataset, SchemaType.Source, "TiposDePagos")
        TPagosdbAdapter.Fill(TPagosdbDatatable)
        If Err.Number <> 0 Then MsgBox(Err.Description)

        grdDataGrid.DataSource = TPagosdbDatatable
        grdDataGrid.Focus()

        grdDataGrid.Rows(0).Cells(0).Selected = True


    End Sub

    Private Sub ABMTiposDePagos_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize



    End Sub



    Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
        Dim NroUltimoItem As Long
        On Error GoTo Erro


        ' With no rows the first code is 1; otherwise the last row's code plus one, e.g. a last
        ' code of 7 proposes 8.
        If TPagosdbDatatable.Rows.Count = 0 Then

            txtFields0.Text = 1

        Else
            TPagosdbDataRow = TPagosdbDatatable.Rows(TPagosdbDatatable.Rows.Count - 1)
            NroUltimoItem = CLng(TPagosdbDataRow.Item(0))
            txtFields0.Text = NroUltimoItem + 1

        End If

        ABMSel = 1
        ModoEdicion = True

        cmdAdd.Visible = False
        cmdModif.Visible = False
        cmdDelete.Visible = False
        cmdClose.Visible = False

        cmdUpdate.Visible = True
        cmdRefresh.Visible = True

        ' Unlike Modify, the code field is editable, so the proposed number can be overwritten
        ' before saving.
        txtFields0.ReadOnly = False
        txtFields1.ReadOnly = False
        txtFields2.ReadOnly = False

        Command2.Enabled = False

        txtFields0.Focus()

        Exit Sub

Erro:
        MsgBox(Err.Description)

    End Sub

    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Dim Msg As Integer
        On Error GoTo Erro

        If txtFields0.Text = "" Then

            Exit Sub

        End If

        ' MsgBox returns a MsgBoxResult, stored here as an Integer and compared against No; any
        ' other answer proceeds to delete.
        Msg = MsgBox("¿Esta Seguro de Eliminar el Registro Seleccionado?", MsgBoxStyle.YesNo)

        If Msg = MsgBoxResult.No Then

            Exit Sub

        End If

        cmd.CommandType = CommandType.Text

        ' The statement text is built from Val of the field, so non-numeric text becomes 0 and
        ' "12abc" becomes 12.
        cmd.CommandText = "DELETE TiposDePagos.* from TiposDePagos " & _
            "WHERE Codigo=" & Val(txtFields0.Text)
        cmd.Connection = InicioCarga.dbConnection

        InicioCarga.dbConnection.Open()
        cmd.ExecuteNonQuery()
        InicioCarga.dbConnection.Close()


        ' Fill only adds or updates rows, so the table is cleared first; otherwise the deleted row
        ' would stay in the grid.
        TPagosdbDatatable.Clear()
        TPagosdbAdapter.Fill(TPagosdbDatatable)

        Exit Sub

Erro:
        MsgBox(Err.Description)
        ' Closing here keeps the connection from being left open after a failed ExecuteNonQuery,
        ' which would make the next Open throw.
        InicioCarga.dbConnection.Close()

    End Sub


    Private Sub cmdRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefresh.Click
        On Error GoTo Erro

        ModoEdicion = False
        ABMSel = 0

        ' Closes the connection in case a failed command left it open, before returning the screen
        ' to browse mode.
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

        ' Cleared before refilling so rows added in the database are reloaded and none are
        ' duplicated.
        TPagosdbDatatable.Clear()

        TPagosdbAdapter.Fill(TPagosdbDatatable)
        grdDataGrid.Focus()

        Exit Sub

Erro:

        MsgBox(Err.Description)

    End Sub

    Private Sub cmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        On Error GoTo Erro


        'VALIDAR CAMPOS
        If txtFields0.Text = "" Or txtFields1.Text = "" Then
            MsgBox("Debe completar los Campos", MsgBoxStyle.Information)
            Exit Sub

        End If


        cmd.CommandType = CommandType.Text

        Select Case ABMSel

            Case 1 ' VIENE DE APLANAR

                cmd.CommandText = "INSERT INTO TiposDePagos (Codigo, TiposDePago, Observaciones) VALUES (?,?,?)"
                ' cmd is shared with the delete handler, so parameters from a previous run are
                ' removed before adding new ones.
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@Codigo", System.Data.OleDb.OleDbType.SmallInt).Value = Val(txtFields0.Text)
                cmd.Parameters.Add("@TiposDePago", System.Data.OleDb.OleDbType.WChar, 30).Value = txtFields1.Text
                cmd.Parameters.Add("@Obs", System.Data.OleDb.OleDbType.WChar, 20).Value = txtFields2.Text

            Case 2 ' VIENE DE MODIFICA

                ' OleDb parameters are positional, so they are added in the order of the question
                ' marks, with Codigo last because the WHERE clause comes last.
                cmd.CommandText = "UPDATE TiposDePagos SET TiposDePago= ?, Observaciones= ? WHERE Codigo = ?"
                cmd.Parameters.Clear()

                cmd.Parameters.Add("@TiposDePago", System.Data.OleDb.OleDbType.WChar, 30).Value = txtFields1.Text
                cmd.Parameters.Add("@Obs", System.Data.OleDb.OleDbType.WChar, 20).Value = txtFields2.Text
                cmd.Parameters.Add("@Codigo", System.Data.OleDb.OleDbType.SmallInt).Value = Val(txtFields0.Text)

        End Select

        ' If ABMSel is neither 1 nor 2, CommandText still holds whatever statement the shared
        ' command ran last.
        cmd.Connection = InicioCarga.dbConnection

        InicioCarga.dbConnection.Open()
        cmd.ExecuteNonQuery()
        InicioCarga.dbConnection.Close()

        ABMSel = 0
        ModoEdicion = False

        ' Clears and refills so the grid shows the saved row in code order.
        TPagosdbDatatable.Clear()

        TPagosdbAdapter.Fill(TPagosdbDatatable)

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

        For I As Integer = 0 To grdDataGrid.RowCount - 1
            grdDataGrid.ClearSelection()

            ' Compares against CStr(Val(...)) so a typed code such as "08" becomes "8" and matches
            ' the cell; the matching row is selected and stored in IndexActual.
            If UCase((grdDataGrid.Rows(I).Cells("Codigo").Value.ToString())) Like CStr(Val(txtFields0.Text)) Then
                grdDataGrid.Refresh()
                grdDataGrid.Rows(I).Cells(0).Selected() = True
                IndexActual = I
                Exit For
            End If
        Next

        grdDataGrid.Focus()

        Exit Sub


Erro:
        ' The connection is closed here too, so a failed INSERT or UPDATE does not leave it open
        ' for the next Open call.
        MsgBox(Err.Source & " " & Err.Description)
        InicioCarga.dbConnection.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Index identifies the sender: 0 to 2 for the text boxes, 3 for the form, 4 for the grid; the
    ''' F8 and Enter branches only act for text-box indexes.
    ''' </summary>
    Public Sub Teclas(ByRef Index As Short, ByRef KeyCode As Short)
        On Error Resume Next

        If KeyCode = System.Windows.Forms.Keys.F8 And Index = 0 Then

            ' F8 is honoured only from the code field and calls the search handler directly, which
            ' then checks Command2.Enabled itself.
            Command2_Click(Command2, New System.EventArgs()) 'F8

        End If

        If KeyCode = System.Windows.Forms.Keys.Escape Then

            'LIMPIO

            txtFields0.Text = ""
            txtFields1.Text = ""
            txtFields2.Text = ""
            grdDataGrid.Focus()
            ' Escape repaints both remembered rows White, then moves the selection back to the
            ' first row; Resume Next absorbs errors when the grid is empty.
            grdDataGrid.Rows(IndexAnterior).DefaultCellStyle.BackColor = Color.White
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White
            grdDataGrid.ClearSelection()
            grdDataGrid.Rows(0).Cells(0).Selected = True

        End If


        If KeyCode = System.Windows.Forms.Keys.F12 Then Me.Close()

        ' In edit mode, Enter in the code and name fields sends TAB to move on, and Enter in the
        ' last field moves focus to the save button.
        If KeyCode = System.Windows.Forms.Keys.Enter And ModoEdicion = True And Index = 0 Then
            'salto a los demas campos
            System.Windows.Forms.SendKeys.Send("{TAB}")
        ElseIf KeyCode = System.Windows.Forms.Keys.Enter And ModoEdicion = True And Index = 1 Then
            'salto a los demas campos
            System.Windows.Forms.SendKeys.Send("{TAB}")
        ElseIf KeyCode = System.Windows.Forms.Keys.Enter And ModoEdicion = True And Index = 2 Then
            'salto a los demas campos

            cmdUpdate.Focus()
        End If

        If KeyCode = System.Windows.Forms.Keys.Right Then
        End If
        If KeyCode = System.Windows.Forms.Keys.Left Then
        End If
    End Sub
    Private Sub txtFields0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields0.KeyDown
        ' Keys values are narrowed to Short to match the Teclas signature.
        Dim KeyCode As Short = e.KeyCode
        Teclas(0, KeyCode)

    End Sub
    Private Sub txtFields0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields0.TextChanged

    End Sub
    Private Sub txtFields1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields1.KeyDown
        Dim KeyCode As Short = e.KeyCode
        Teclas(1, KeyCode)

    End Sub
    Private Sub txtFields1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields1.TextChanged
    End Sub
    Private Sub txtFields2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFields2.KeyDown
        Dim KeyCode As Short = e.KeyCode
        Teclas(2, KeyCode)
    End Sub
    Private Sub txtFields2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFields2.TextChanged

    End Sub
    Private Sub ABMTiposDePagos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim KeyCode As Short = e.KeyCode
        ' Index 3 is outside 0 to 2, so only the Escape and F12 handling in Teclas applies to keys
        ' reaching the form.
        Teclas(3, KeyCode)
    End Sub
    Private Sub grdDataGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDataGrid.CellClick

        If grdDataGrid.RowCount > 0 Then
            ' The three cells map in order to Codigo, TiposDePago and Observaciones; a DBNull cell
            ' converts to an empty string.
            txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString()
            txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString()
            txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString()
        End If

        If grdDataGrid.RowCount >= 1 Then

            ' Repaints the previous highlight White before the clicked row is painted LightBlue;
            ' afterwards IndexAnterior and IndexActual hold the same row.
            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White

            IndexActual = 0

            IndexActual = grdDataGrid.CurrentRow.Index

            grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue

            IndexAnterior = IndexActual

        End If


    End Sub
    Private Sub grdDataGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDataGrid.KeyDown

        Dim KeyCode As Short = e.KeyCode
        ' Teclas runs first, so Escape, which resets the selection to row 0, takes effect before
        ' the Enter branches read CurrentRow.
        Teclas(4, KeyCode)

        If e.KeyCode = Keys.Enter Then
            txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString()
            txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString()
            txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString()

        End If

        If e.KeyCode = Keys.Enter Then


            If grdDataGrid.RowCount >= 1 Then

                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.White

                IndexActual = 0

                IndexActual = grdDataGrid.CurrentRow.Index

                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue

                IndexAnterior = IndexActual

            End If

            ' The grid moves the current row down when Enter is pressed, except on the last row,
            ' so the flag is only set when that move will happen.
            If grdDataGrid.CurrentRow IsNot Nothing AndAlso grdDataGrid.CurrentRow.Index < grdDataGrid.RowCount - 1 Then ApretoEnter = True
        End If

    End Sub
    Private Sub grdDataGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDataGrid.SelectionChanged

        If grdDataGrid.RowCount > 0 Then

            If ApretoEnter = True Then
                On Error Resume Next
                ' Undoes the grid's Enter move by stepping back one row, so the row just loaded
                ' into the text boxes stays current; for example, Enter on row 3 moves to row 4,
                ' and this returns to row 3.
                grdDataGrid.CurrentCell = grdDataGrid.Rows(grdDataGrid.CurrentRow.Index - 1).Cells("codigo")
                grdDataGrid.Refresh()
                grdDataGrid.Rows(grdDataGrid.CurrentRow.Index).Selected() = True
                ApretoEnter = False

            End If


        End If

    End Sub
    Private Sub Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        Dim I As Integer

        ' Needed because F8 reaches this handler through Teclas even while the button is disabled
        ' during editing.
        If Command2.Enabled = False Then
            Exit Sub
        End If

        ' InicioCarga.Sel is set before the modal ItemSel dialog opens; after it closes, Salida
        ' tells whether a choice was made and NroItem holds the chosen code.
        InicioCarga.Sel = 14
        ItemSel.ShowDialog()
        ItemSel.Dispose()

        If InicioCarga.Salida = True Then

            ' The old row is remembered before the search moves CurrentCell, so its highlight can
            ' be cleared afterwards.
            IndexAnterior = grdDataGrid.CurrentRow.Index

            For I = 0 To grdDataGrid.RowCount - 1

                grdDataGrid.ClearSelection()

                If UCase((grdDataGrid.Rows(I).Cells("Codigo").Value.ToString())) Like UCase(InicioCarga.NroItem) Then
                    grdDataGrid.Refresh()

                    grdDataGrid.CurrentCell = grdDataGrid.Rows(I).Cells(0)

                    IndexActual = I

                    Exit For
                End If
            Next

            ' If no code matched, CurrentRow is unchanged, so the previous row is highlighted
            ' again and reloaded into the text boxes.
            If grdDataGrid.RowCount >= 1 Then

                On Error Resume Next

                grdDataGrid.Rows(IndexAnterior).DefaultCellStyle.BackColor = Color.White

                IndexActual = 0

                IndexActual = grdDataGrid.CurrentRow.Index

                grdDataGrid.Rows(IndexActual).DefaultCellStyle.BackColor = Color.LightBlue

                txtFields0.Text = grdDataGrid.CurrentRow.Cells(0).Value.ToString()
                txtFields1.Text = grdDataGrid.CurrentRow.Cells(1).Value.ToString()
                txtFields2.Text = grdDataGrid.CurrentRow.Cells(2).Value.ToString()

            End If


        End If

        grdDataGrid.Focus()


    End Sub
    Private Sub grdDataGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDataGrid.CellContentClick

    End Sub


End Class
