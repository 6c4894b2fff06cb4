''' <summary>
''' Form for editing the rows of a query result in a ListView and writing the changes back to the
''' database through ADONETUtil. On load it takes the data source and select text, falling back to
''' the fields of VisorTablas when they are empty, then fills the column combo and the list. The
''' code treats each list item's Tag as that item's DataRow. Picking an item and a column copies
''' that value into txtCampo1, and btnAsignar writes the edited value back into the item only.
''' BtnActualizarBase then copies every item's text into its DataRow and calls the adapter's Update.
''' New and delete change the DataTable and the list together, and Releer reconnects and reloads.
''' </summary>
Public Class EditorTablas
    Friend DataSource As String
    Friend CommandString As String
    ''' <summary>
    ''' Last selected item, which MostrarCampo and AsignarCampo read and write through; it still
    ''' points at the old item when the selection is cleared.
    ''' </summary>
    Private lwItemActual As ListViewItem


    Private Sub EditorTablas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCampo1.Text = ""
        If DataSource = "" Then DataSource = VisorTablas.txtNombreBase.Text
        If CommandString = "" Then CommandString = VisorTablas.txtSelect.Text
        lblInfo.Text = "Base: " & ADONETUtil.NombreBase(DataSource) & ", Select: " & CommandString

        ' An existing connection is reused as is, so DataSource and CommandString only take effect
        ' when no connection exists yet.
        If InicioCarga.dbConnection Is Nothing Then ADONETUtil.Conectar(DataSource, CommandString)
        ADONETUtil.AsignarCabeceraLista(ListView1, cboCampos)
        ADONETUtil.LLenarLista(ListView1, CommandString)
        ' Pressing Enter runs AsignarCampo.
        Me.AcceptButton = btnAsignar
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            ' With nothing selected SelectedItems(0) throws, and the empty Catch keeps the
            ' previous item.
            lwItemActual = ListView1.SelectedItems(0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Also handles cboCampos.SelectedIndexChanged, so choosing another column refreshes the text
    ''' box.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click, cboCampos.SelectedIndexChanged
        Try
            lwItemActual = ListView1.SelectedItems(0)
            MostrarCampo()
        Catch
        End Try
    End Sub

    Private Sub MostrarCampo()
        'Permite mostrar el valor del campo de un registro
        Dim nroColumna As Integer
        Try
            nroColumna = cboCampos.SelectedIndex
            ' Column 0 is the item's own Text and higher indexes are SubItems, so column 2 reads
            ' SubItems(2); with -1 (no column chosen) the text box is left unchanged.
            If nroColumna = 0 Then
                txtCampo1.Text = lwItemActual.Text
            ElseIf nroColumna > -1 Then
                txtCampo1.Text = lwItemActual.SubItems(nroColumna).Text
            End If
        Catch
        End Try
    End Sub

    Private Sub AsignarCampo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignar.Click
        Dim nroColumna As Integer
        If lwItemActual Is Nothing Then Exit Sub
        nroColumna = cboCampos.SelectedIndex
        ' Uses the same column mapping as MostrarCampo, and changes only the list.
        If nroColumna = 0 Then
            lwItemActual.Text = txtCampo1.Text
        ElseIf nroColumna > -1 Then
            lwItemActual.SubItems(nroColumna).Text = txtCampo1.Text
        End If
    End Sub

    Private Sub BtnActualizarBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizarBase.Click
        ' Tag keeps the old label so it can be restored on success; on failure the label keeps the
        ' exception message.
        lblInfo.Tag = lblInfo.Text
        lblInfo.Text = "Actualizando los datos..."
        ' Refresh paints the message before the loop blocks the UI thread.
        lblInfo.Refresh()
        Dim dRow As DataRow
        Dim lwi As ListViewItem
        Dim dColumn As DataColumn
        Dim dFieldNumber As Integer
        Dim dItemNumer As Integer
        Try
            For dItemNumer = 0 To ListView1.Items.Count - 1
                lwi = ListView1.Items(dItemNumer)

                dRow = ListView1.Items(dItemNumer).Tag
                dRow.BeginEdit()

                dFieldNumber = 0
                ' Table columns are matched to list columns by position, and the counter still
                ' advances past autoincrement columns so later fields stay aligned.
                For Each dColumn In ADONETUtil.dbDataSet.Tables(CStr(VisorTablas.cboTablas.SelectedItem)).Columns
                    If dFieldNumber = 0 Then
                        If Not dColumn.AutoIncrement Then dRow(dFieldNumber) = lwi.Text
                    Else
                        If Not dColumn.AutoIncrement Then dRow(dColumn.ColumnName) = lwi.SubItems(dFieldNumber).Text
                    End If
                    dFieldNumber = dFieldNumber + 1
                Next
                dRow.EndEdit()
            Next

            ' Sends this table's added, modified and deleted rows, and AcceptChanges then marks
            ' them unchanged so they are not sent again.
            ADONETUtil.dbDataAdapter.Update(ADONETUtil.dbDataSet, VisorTablas.cboTablas.SelectedItem)

            ADONETUtil.dbDataSet.AcceptChanges()
            lblInfo.Text = lblInfo.Tag
        Catch ex As Exception
            lblInfo.Text = ex.Message
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Dim dRow As DataRow
        Dim lwi As ListViewItem = Nothing
        Dim dColumn As DataColumn
        Dim dFieldNumber As Integer

        ' The new row goes to ADONETUtil.NombreTabla, while saving uses the table chosen in
        ' VisorTablas.cboTablas.
        dRow = ADONETUtil.dbDataSet.Tables(ADONETUtil.NombreTabla).NewRow
        dRow.BeginEdit()

        For dFieldNumber = 0 To ADONETUtil.dbDataSet.Tables(ADONETUtil.NombreTabla).Columns.Count - 1
            dColumn = ADONETUtil.dbDataSet.Tables(ADONETUtil.NombreTabla).Columns(dFieldNumber)

            If Not dColumn.AutoIncrement Then
                ' Fills placeholders by type: a string column named "Nombre" gets "Nombre",
                ' numbers get 0 and dates the current time, while unmatched types are not
                ' assigned.
                Select Case dColumn.DataType.ToString
                    Case "System.String"
                        dRow(dFieldNumber) = dColumn.ColumnName
                    Case "System.Boolean"
                        dRow(dFieldNumber) = False
                    Case "System.Byte", "System.SByte"
                        dRow(dFieldNumber) = CByte(0)
                    Case "System.Char"
                        dRow(dFieldNumber) = " "c
                    Case "System.DateTime", "System.TimeSpam"
                        dRow(dFieldNumber) = Now()
                    Case "System.Decimal", "System.Double", "System.Single"
                        dRow(dFieldNumber) = 0
                    Case Else
                        If dColumn.DataType.ToString.IndexOf("System.Int") > -1 Then
                            dRow(dFieldNumber) = 0
                        ElseIf dColumn.DataType.ToString.IndexOf("System.UInt") > -1 Then
                            dRow(dFieldNumber) = 0
                        End If
                End Select
            End If
        Next


        dRow.EndEdit()
        ' Adding the row marks it as Added, so the next Update inserts it.
        ADONETUtil.dbDataSet.Tables(ADONETUtil.NombreTabla).Rows.Add(dRow)

        ' Builds one list item from the row's leading fields, taken in list column order.
        For dFieldNumber = 0 To ListView1.Columns.Count - 1
            If dFieldNumber = 0 Then
                lwi = ListView1.Items.Add(dRow(dFieldNumber).ToString)
                lwi.Tag = dRow
            Else
                lwi.SubItems.Add(dRow(dFieldNumber).ToString)
            End If
        Next
    End Sub

    Private Sub BtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim dRow As DataRow
        dRow = ListView1.SelectedItems(0).Tag

        ' Delete only marks the row, and the database changes when BtnActualizarBase runs Update.
        dRow.Delete()
        ListView1.Items.Remove(ListView1.SelectedItems(0))

    End Sub


    Private Sub BtnReleer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReleer.Click
        ' Closes the current connection and then reconnects with empty arguments, reloading from
        ' VisorTablas.txtSelect rather than CommandString.
        If InicioCarga.dbConnection IsNot Nothing Then InicioCarga.dbConnection.Close()

        ADONETUtil.Conectar("", "")
        ADONETUtil.AsignarCabeceraLista(ListView1, cboCampos)
        ADONETUtil.LLenarLista(ListView1, VisorTablas.txtSelect.Text)
    End Sub


End Class
