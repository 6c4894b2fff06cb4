' Lets the user pick an Access database, list its tables, build a query for one table and view the
' result in a details-style ListView. On load the connection string is set on ADONETUtil from the
' path box and the password held by InicioCarga, then the table-listing handler runs. Choosing a
' table writes a SELECT into txtSelect. The show button closes the shared
' InicioCarga.dbConnection, then has ADONETUtil connect, add headers and fill rows. The modify
' button hands the path and query to an EditorTablas dialog and then refreshes the list.
Imports System.Data.Odbc
Imports System.Data.OleDb


Public Class VisorTablas

    Private Sub VisorTablas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtNombreBase.Text = "C:\Users\Usuario\Desktop\SISTEMAS\BDVentas\ventas.mdb"
        ADONETUtil.ArchivoDatos = Me.txtNombreBase.Text
        ' The connection string for the Jet 4.0 OLE DB provider is assigned only here in this
        ' form, from the path box as it stands at load.
        ADONETUtil.CadenaConexion = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ADONETUtil.ArchivoDatos & _
                                    ";Persist Security Info=false;" & _
                                    "Jet OLEDB:Database Password=" & InicioCarga.Contraseña & ";"

        With Me.ListView1
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .LabelEdit = False
        End With

        Me.cboTablas.Text = ""

        ' Called directly so the combo fills without a click. Its SelectedIndex = 0 then fires
        ' CboTablas_SelectedIndexChanged, which sets the query text.
        BtnAbrirBase_Click(sender, e)
    End Sub

    Private Sub BtnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        Try
            InicioCarga.CambiarCursor()

            With Me.OpenFileDialog1
                .Title = "Seleccionar base de datos"
                .Filter = "Bases de Access (*.mdb)|*.mdb"

                ' On Cancel the old path stays. A chosen file only changes the text box; nothing
                ' is opened here.
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.txtNombreBase.Text = .FileName
                End If
            End With

            InicioCarga.MOk()
        Catch ex As Exception
            InicioCarga.MOk()
        End Try
    End Sub

    Private Sub BtnAbrirBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrirBase.Click
        Try
            InicioCarga.CambiarCursor()
            ' Takes no path argument, so the list comes from state already set on ADONETUtil. A
            ' Nothing result leaves the combo empty.
            Dim lTablas() As String = ADONETUtil.NombresMisTablas()
            Me.cboTablas.Items.Clear()

            If Not lTablas Is Nothing Then
                Dim I As Integer = 0
                For I = 0 To lTablas.Length - 1
                    Me.cboTablas.Items.Add(lTablas(I))
                Next
            End If

            ' With no tables, SelectedIndexChanged never fires and txtSelect keeps its previous
            ' query.
            If Me.cboTablas.Items.Count > 0 Then
                Me.cboTablas.SelectedIndex = 0
            End If

            InicioCarga.MOk()
        Catch ex As Exception
            InicioCarga.MOk()
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub BtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Try
            InicioCarga.CambiarCursor()

            Dim Modifcador As New EditorTablas

            With Modifcador
                .DataSource = Me.txtNombreBase.Text
                .CommandString = Me.txtSelect.Text
                ' ShowDialog blocks until the editor closes, so Dispose and the refresh below run
                ' only after editing ends.
                .ShowDialog()
                .Dispose()
            End With


            ' Reruns the current query so the editor's changes show in the list.
            Me.BtnMostrar_Click(Me.btnMostrar, e)

            InicioCarga.MOk()
        Catch ex As Exception
            InicioCarga.MOk()
        End Try
    End Sub

    Private Sub CboTablas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTablas.SelectedIndexChanged
        Try
            InicioCarga.CambiarCursor()
            ' For example, selecting Clientes gives "SELECT * FROM Clientes".
            Me.txtSelect.Text = "SELECT * FROM " & Me.cboTablas.Text
            InicioCarga.MOk()
        Catch ex As Exception
            InicioCarga.MOk()
        End Try
        
    End Sub

    Private Sub BtnMostrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMostrar.Click
        Try
            InicioCarga.CambiarCursor()

            With Me.ListView1
                .View = View.Details
                .FullRowSelect = True
                .GridLines = True
                .LabelEdit = False
                .HideSelection = False
                ' Columns are cleared so headers from the previous query are not kept beside the
                ' new ones.
                .Columns.Clear()
            End With

            If InicioCarga.dbConnection IsNot Nothing Then
                InicioCarga.dbConnection.Close()
            End If

            ' The order is needed: connect first, then build headers from that result, then fill
            ' the rows.
            ADONETUtil.Conectar(Me.txtNombreBase.Text, Me.txtSelect.Text)
            InicioCarga.DoEvents()

            ADONETUtil.AsignarCabeceraLista(Me.ListView1)
            InicioCarga.DoEvents()

            ADONETUtil.LLenarLista(Me.ListView1, Me.txtSelect.Text)
            InicioCarga.MOk()
        Catch ex As Exception
            ' This is the only handler here that reports an error. The others just call MOk in
            ' their Catch.
            MsgBox(ex.Message)
            InicioCarga.MOk()
        End Try
    End Sub

   
    Private Sub TxtNombreBase_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtNombreBase.DragOver, MyBase.DragOver
        ' Copy is allowed for any dragged data; the drop handler accepts only file drops.
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub TxtNombreBase_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtNombreBase.DragDrop, MyBase.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim archivos() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' When several files are dropped, only the first is used, with no extension check.
            Me.txtNombreBase.Text = archivos(0)
            Me.txtNombreBase.SelectionStart = Me.txtNombreBase.Text.Length
        End If
    End Sub

    Private Sub VisorTablas_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' If dbConnection is Nothing, reading State throws, and the empty Catch lets the form
            ' close anyway.
            If InicioCarga.dbConnection.State = ConnectionState.Open Then
                InicioCarga.dbConnection.Close()
            End If
        Catch
        End Try

    End Sub
End Class
