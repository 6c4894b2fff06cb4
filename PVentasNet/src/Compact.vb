''' <summary>
''' A form that compacts the Ventas.mdb database in the InicioCarga.PathArchivo folder into
''' temporal.mdb with the same password, replaces the original with that copy, and reports either
''' success or the error message.
''' </summary>
Friend Class Compact
	Inherits System.Windows.Forms.Form

    Private Sub Command22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command22.Click
        Close()
    End Sub

    Private Sub Command25_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command25.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim Destino As String
            Dim Origen As String = InicioCarga.PathArchivo & "\Ventas.mdb"
            Destino = InicioCarga.PathArchivo & "\temporal.mdb"
            AccessDatabase.CompactDataBase(Origen, InicioCarga.Contraseña, Destino, InicioCarga.Contraseña, AccessDatabase.AccessDatabaseTypeEnum.dbSameVersion, True)
            ' This line runs only after compaction returned without an exception, so a failed
            ' compaction leaves Ventas.mdb untouched.
            Kill(Origen)
            Rename(Destino, Origen)
            Cursor = Cursors.Default
            MessageBox.Show("Se ha compactado satisfactoriamente la base de datos.")
            Close()
        Catch ex As Exception
            ' The cursor is reset here because the normal reset was skipped, and the form stays
            ' open after an error.
            Cursor = Cursors.Default
            If ex.InnerException Is Nothing Then
                MessageBox.Show(ex.Message)
            Else
                MessageBox.Show(ex.InnerException.Message)
            End If
        End Try
    End Sub
End Class
