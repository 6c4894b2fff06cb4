' Part of the customer form: it reads one customer's balance from the refreshed customer table,
' clears the note box, and, after a Yes/No confirmation, sets the current-account flag on
' customers in bulk. The balance lookup refills the form-level table and resets its key on each
' call, and the bulk update opens and closes the shared connection itself.
Partial Friend Class ABMClientes
    Inherits System.Windows.Forms.Form

    Public Function SaldoCliente(ByVal CodCliente As Int32) As Decimal

        Try

            'Actualizo los datos en pantalla
            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)

            ClientesdbDatatable.Clear()
            ClientesdbAdapter.Fill(ClientesdbDatatable)
            Dim Claves(1) As DataColumn
            ' Keying on Codigo makes Find match CodCliente against that column.
            Claves(0) = ClientesdbDatatable.Columns("Codigo")
            ClientesdbDatatable.PrimaryKey = Claves


            ' Find works only because PrimaryKey is set just above. A missing code leaves the
            ' result at 0, the same as a zero balance; an error caught below is shown and raised again.
            ClientesdbDataRow = ClientesdbDatatable.Rows.Find(CodCliente)
            If Not IsNothing(ClientesdbDataRow) Then
                With ClientesdbDataRow
                    ' Column 10 is read by position, so reordering the table's columns changes
                    ' which value is returned; a DBNull balance counts as 0.
                    If Not (IsDBNull(.Item(10))) Then
                        SaldoCliente = .Item(10)
                    Else
                        SaldoCliente = 0
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        End Try

    End Function

    Private Sub Borrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Borrar.Click
        Nota.Text = ""
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim p As MsgBoxResult = MsgBox("¿Está Seguro/a de realizar este proceso?, ¿Continuar?", MsgBoxStyle.YesNo)
        ' Answering No returns before the database is touched.
        If p = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            cmd.CommandType = CommandType.Text
            ' OleDb placeholders are positional, so only the order of parameters matters, not
            ' their names; codes of zero or below are left unchanged.
            cmd.CommandText = "UPDATE Clientes SET  " & _
                            "CuentaCorriente=?  " & _
                        "WHERE Codigo > 0 "
            cmd.Parameters.Clear()
            cmd.Parameters.Add("@CuentaCorriente", OleDb.OleDbType.Boolean).Value = True
            cmd.Connection = dbConnection
            dbConnection.Open()
            cmd.ExecuteNonQuery()
            dbConnection.Close()
            MsgBox("Completado")

        Catch ex As Exception
            ' Closing here also releases the connection when the failure happened after Open.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
