' Form that builds a two-item combo and saves it to the Combos table. Each item is picked through
' the ItemSel dialog, and the price list chosen in ListaPrecios decides which of the shared price
' values becomes Precio1 or Precio2. PrecioFinal is recomputed as Precio1*Cantidad1 +
' Precio2*Cantidad2 whenever an item or quantity changes. For example, 10 x 2 + 5 x 3 gives 35.
' Button8 validates the inputs and calls GenerarCombos, which updates the row whose CodProducto
' equals the first item's code if it exists, or inserts it otherwise, and then Borrar resets the
' form.
Imports System.Data.OleDb

Public Class GeneradorDeCombos
    Dim Precio1 As Decimal
    Dim Precio2 As Decimal

    Dim Cantidad1 As Decimal
    Dim Cantidad2 As Decimal

    Dim cmd As New OleDbCommand

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button1.Enabled = False Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        Sel = 1
        Call ItemSel.ShowDialog()
        Call ItemSel.Dispose()

        If Salida Then
            Me.Codigo1.Text = DescripcionItem
            Me.Descrip1.Text = DescripcionItem2
            ' Index 0, 1 and 2 select PrecioItem, PrecioItem2 and PrecioItem3. Any other index,
            ' including -1 when no list is selected, falls back to PrecioItem.
            Select Case ListaPrecios.SelectedIndex
                Case 0
                    Me.Precio1 = PrecioItem
                Case 1
                    Me.Precio1 = PrecioItem2
                Case 2
                    Me.Precio1 = PrecioItem3
                Case Else
                    Me.Precio1 = PrecioItem
            End Select
        End If
        ' Right after the first pick this shows Precio1 alone, not multiplied by a quantity; the
        ' next quantity edit replaces it with the full total.
        Me.PrecioFinal.Text = Precio1
        Me.Cant1.Focus()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub GeneradorDeCombos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Generador de Combos"
        Me.JrBtnNet1.Texto = "Generador de Combos"
        ' The end date defaults to one week after the current moment; DiaDesde keeps whatever
        ' value it already has.
        Me.DiaHasta.Value = DateAdd(DateInterval.Day, 7, Now)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Button3.Enabled = False Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        Sel = 1
        Call ItemSel.ShowDialog()
        Call ItemSel.Dispose()

        ' The shared values are read only when Salida is set after the dialog closes; otherwise
        ' Precio2 keeps its previous value.
        If Salida Then
            Me.Codigo2.Text = DescripcionItem
            Me.Descrip2.Text = DescripcionItem2
            Select Case ListaPrecios.SelectedIndex
                Case 0
                    Me.Precio2 = PrecioItem
                Case 1
                    Me.Precio2 = PrecioItem2
                Case 2
                    Me.Precio2 = PrecioItem3
                Case Else
                    Me.Precio2 = PrecioItem
            End Select
        End If
        ' Uses the quantities already stored, so a previously typed Cant2 is included at once.
        Me.PrecioFinal.Text = (Precio1 * Cantidad1) + (Precio2 * Cantidad2)
        Me.Cant2.Focus()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Cant1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cant1.KeyDown
        ' Text that is empty or non-numeric leaves Cantidad1 at its last valid value, so the total
        ' keeps using that old quantity. The string is converted implicitly to Decimal on
        ' assignment.
        If e.KeyCode = Keys.Enter And Me.Cant1.Text <> "" AndAlso IsNumeric(Me.Cant1.Text) Then
            Me.Codigo2.Focus()
            Me.Cantidad1 = Cant1.Text
            Me.PrecioFinal.Text = (Precio1 * Cantidad1) + (Precio2 * Cantidad2)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes on every keystroke, so the total follows the typing. Clearing the box does not
    ''' reset Cantidad1 to zero.
    ''' </summary>
    Private Sub Cant1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cant1.TextChanged
        If Me.Cant1.Text <> "" AndAlso IsNumeric(Me.Cant1.Text) Then
            Me.Cantidad1 = Cant1.Text
            Me.PrecioFinal.Text = (Precio1 * Cantidad1) + (Precio2 * Cantidad2)
        End If
    End Sub

    Private Sub Cant2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cant2.KeyDown
        ' Enter with a valid quantity stores it, refreshes the total and moves focus on to the
        ' final price.
        If e.KeyCode = Keys.Enter And Me.Cant2.Text <> "" AndAlso IsNumeric(Me.Cant2.Text) Then
            Me.Cantidad2 = Cant2.Text
            Me.PrecioFinal.Text = (Precio1 * Cantidad1) + (Precio2 * Cantidad2)
            Me.PrecioFinal.Focus()

        End If
    End Sub

    Private Sub Cant2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cant2.TextChanged
        If Me.Cant2.Text <> "" AndAlso IsNumeric(Me.Cant2.Text) Then
            Me.Cantidad2 = Cant2.Text
            Me.PrecioFinal.Text = (Precio1 * Cantidad1) + (Precio2 * Cantidad2)
        End If
    End Sub

    Private Sub PrecioFinal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PrecioFinal.KeyDown
        ' Enter moves focus to Button8, so the whole entry can be finished from the keyboard.
        If e.KeyCode = Keys.Enter Then Me.Button8.Focus()
    End Sub

    Private Sub PrecioFinal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrecioFinal.TextChanged

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        CambiarCursor()
        ' Tag acts as an already-shown flag. The first click makes VisorCombos an MDI child of
        ' Principal and sets the flag, and later clicks only bring it to the front.
        If VisorCombos.Tag Then
            VisorCombos.BringToFront()
        Else
            VisorCombos.MdiParent = Principal
            VisorCombos.Show()
            VisorCombos.Tag = True
        End If
        MOk()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Borrar()
    End Sub

    ''' <summary>
    ''' Assigning Nothing to a Decimal sets it to 0, so the next total starts clean. The price list
    ''' selection and the dates are kept.
    ''' </summary>
    Sub Borrar()
        Me.Precio1 = Nothing
        Me.Precio2 = Nothing
        Me.Cantidad1 = Nothing
        Me.Cantidad2 = Nothing
        Me.Codigo1.Text = ""
        Me.Cant1.Text = ""
        Me.Descrip1.Text = ""
        Me.Descrip2.Text = ""
        Me.Cant2.Text = ""
        Me.Codigo2.Text = ""
        Me.PrecioFinal.Text = ""
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        ' Both codes must be present and different, and a final price must be given, before
        ' anything is written.
        If Me.Codigo1.Text = "" Or Me.Codigo2.Text = "" Then
            MsgBox("¡Ingrese los dos Articulos!")
            Exit Sub
        End If
        If Me.Codigo1.Text = Me.Codigo2.Text Then
            MsgBox("¡No pueden ser los dos codigos iguales!")
            Exit Sub
        End If
        If Me.Codigo1.Text = "" Or Me.Codigo2.Text = "" Then
            MsgBox("¡Ingrese los dos Articulos!")
            Exit Sub
        End If
        If Me.PrecioFinal.Text = "" Then
            MsgBox("¡Ingrese el Precio Final!")
            Exit Sub
        End If

        GenerarCombos()
        ' Runs even when the user answers No or the save fails, so the entered data is cleared in
        ' every case.
        Borrar()
    End Sub

    Sub GenerarCombos()
        Dim Mod1 As Boolean = False

        ' Answering No returns before any database work is done.
        Dim Rest As Byte = MsgBox("Se generará el Combo según el o los artículos seleccionados, sus cantidades, el Precio Final y las fechas dadas, si este ya existiera será actualizado ¿Continuar?", MsgBoxStyle.YesNo)
        If Rest = MsgBoxResult.No Then Exit Sub

        Try
            If Me.PrecioFinal.Text <> "" Then
                ' The shared dbConnection is opened here and closed on both the normal path and
                ' the error path below.
                dbConnection.Open()
                ' A fresh command per save keeps parameters from an earlier call out of this one.
                cmd = New OleDbCommand
                cmd.CommandType = CommandType.Text
                cmd.Connection = dbConnection

                ' BuscarCombo fills through the same open connection, and the adapter leaves it
                ' open. Because the first item's code is the key, each first product can have only
                ' one combo.
                If BuscarCombo(Me.Codigo1.Text) Then
                    'ACTUALIZAR
                    Mod1 = True
                    ' OleDb binds ? placeholders by position, so the Add calls must stay in the
                    ' same order as the columns, with CodProducto last for the WHERE. The first
                    ' item's description is written only on insert.
                    cmd.CommandText = "UPDATE Combos SET CantProd=?, PrecioProd=?, CodProdAd=?, DescProdAd=?, CantProdAd=?, PrecioProdAd=?, [Precio Total]=?, [Fecha Desde]=?, [Fecha Hasta]=? WHERE CodProducto=? "
                    cmd.Parameters.Clear()

                    cmd.Parameters.Add("@CantProd", OleDbType.Single).Value = Me.Cant1.Text
                    cmd.Parameters.Add("@PrecioProd", OleDbType.Currency).Value = Me.Precio1
                    cmd.Parameters.Add("@CodProdAd", OleDbType.WChar, 13).Value = Me.Codigo2.Text
                    cmd.Parameters.Add("@DescProdAd", OleDbType.WChar, 100).Value = Me.Descrip2.Text
                    ' An empty second quantity is stored as 0.
                    cmd.Parameters.Add("@CantProdAd", OleDbType.Single).Value = IIf(Me.Cant2.Text = "", 0, Me.Cant2.Text)
                    cmd.Parameters.Add("@PrecioProdAd", OleDbType.Currency).Value = Me.Precio2
                    cmd.Parameters.Add("@PrecioTotal", OleDbType.Single).Value = Me.PrecioFinal.Text
                    ' The start date is stored without its time part, while DiaHasta is passed
                    ' with the time it holds.
                    cmd.Parameters.Add("@FechaDesde", OleDbType.Date).Value = Me.DiaDesde.Value.Date
                    cmd.Parameters.Add("@FechaHasta", OleDbType.Date).Value = Me.DiaHasta.Value

                    cmd.Parameters.Add("@CodProducto", OleDbType.WChar, 13).Value = Me.Codigo1.Text

                Else
                    ' INSERTAR
                    cmd.CommandText = "INSERT INTO Combos (CodProducto, Descripcion, CantProd, PrecioProd, CodProdAd, DescProdAd, CantProdAd, PrecioProdAd, [Precio Total], [Fecha Desde], [Fecha Hasta]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@CodProducto", OleDbType.WChar, 13).Value = Me.Codigo1.Text
                    cmd.Parameters.Add("@Descripcion", OleDbType.WChar, 100).Value = Me.Descrip1.Text
                    cmd.Parameters.Add("@CantProd", OleDbType.Single).Value = Me.Cant1.Text
                    cmd.Parameters.Add("@PrecioProd", OleDbType.Currency).Value = Me.Precio1

                    cmd.Parameters.Add("@CodProdAd", OleDbType.WChar, 13).Value = Me.Codigo2.Text
                    cmd.Parameters.Add("@DescProdAd", OleDbType.WChar, 100).Value = Me.Descrip2.Text
                    cmd.Parameters.Add("@CantProdAd", OleDbType.Single).Value = IIf(Me.Cant2.Text = "", 0, Me.Cant2.Text)
                    cmd.Parameters.Add("@PrecioProdAd", OleDbType.Currency).Value = Me.Precio2

                    cmd.Parameters.Add("@PrecioTotal", OleDbType.Single).Value = Me.PrecioFinal.Text

                    cmd.Parameters.Add("@FechaDesde", OleDbType.Date).Value = Me.DiaDesde.Value.Date
                    cmd.Parameters.Add("@FechaHasta", OleDbType.Date).Value = Me.DiaHasta.Value
                End If

                ' Executes whichever statement was chosen above; the success message below depends
                ' on Mod1, which is set only on the update path.
                cmd.ExecuteNonQuery()
            End If
            dbConnection.Close()

            If Mod1 Then
                msgAviso("Se ha Modificado un Combo")
            Else
                msgAviso("Se ha generado un Combo")
            End If

        Catch ex As Exception
            ' Any exception, including a failed Open, closes the connection and shows its message,
            ' and no success notice is shown.
            dbConnection.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when at least one Combos row has this code. If the query throws, the message is
    ''' shown and the function returns its default False, so GenerarCombos would then try an insert.
    ''' </summary>
    Function BuscarCombo(ByVal CodBarras As String) As Boolean
        Try
            CambiarCursor()
            Dim Deta As OleDbDataAdapter
            Dim dtDatosP As New DataTable
            Deta = New OleDbDataAdapter("Select * from Combos where [CodProducto]=? ", dbConnection)
            Deta.SelectCommand.Parameters.Add("@CodProducto", OleDbType.WChar, 13).Value = CodBarras
            dtDatosP.Clear()
            Deta.Fill(dtDatosP)
            If dtDatosP.Rows.Count > 0 Then
                BuscarCombo = True
            Else
                BuscarCombo = False
            End If
            MOk()

        Catch ex As Exception
            MOk()
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub JrBtnNet15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet15.Click
        msgAviso("Los combos se pueden encadenar generando primero un combo con dos productos y después generendo otro combo con el segundo producto como primero y agregando un tercero y asi sucesivamnte")
    End Sub

    Private Sub Codigo2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Codigo2.TextChanged
        ' Clearing Codigo2 raises this event again, but with an empty Codigo2 the check does
        ' nothing, so there is no loop.
        If Me.Codigo1.Text <> "" And Me.Codigo2.Text <> "" Then
            If Me.Codigo1.Text = Me.Codigo2.Text Then
                Me.Codigo2.Text = ""
                MsgBox("No pueden ser los dos codigos iguales")
            End If
        End If
    End Sub
End Class
