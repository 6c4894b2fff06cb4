' Shows the articles that match the filter controls in an editable grid, lets the user change
' Stock and StockMinimo cell by cell or in bulk, and writes those two values back to Articulos.
' ConfigGrid defines the columns; their DataPropertyName values must equal the column aliases of
' the select in CargarGrilla. CargarGrilla fills dbDataTable and the price and cost totals from
' the same filters. The Text1 handlers search the loaded rows with a Like pattern. Button2 changes
' values only in the grid, and GuardarCambios saves them row by row. The handlers share Cadena,
' RegistroActual and Totalregistros, and several of them refresh the "Registro: n de m" caption.
Imports System.Data.OleDb

Partial Public Class ActualizarStock
    Inherits System.Windows.Forms.Form

#Region " Inicializacion Grilla"

    Sub ConfigGrid()

        ' Clearing first lets this run more than once without adding duplicate columns.
        DataGrid1.Columns.Clear()
        DataGrid1.AutoGenerateColumns = True
        DataGrid1.AutoResizeColumns()
        DataGrid1.AutoResizeRows()
        DataGrid1.ScrollBars = ScrollBars.Both
        ' Each Font assignment replaces the one before it, so only the bold font built on the last
        ' line stays in effect.
        DataGrid1.Font = New Font("Microsof Sans Serif", 12)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font.Size, 12)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)

        DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The column is created under the key "Decripcion" and renamed on the next line. The
        ' search in Text1_TextChanged looks it up by "Descripcion".
        DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
        DataGrid1.Columns(0).Name = "Descripcion"
        DataGrid1.Columns(0).DataPropertyName = "Descripcion"
        DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGrid1.Columns(0).Visible = True
        DataGrid1.Columns(0).ReadOnly = True
        ' Fill gives this column whatever width the fixed-width columns leave.
        DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' Column order matters: 0 Descripcion, 1 CodBarras, 2 Stock, 3 StockMinimo. Button2,
        ' GuardarCambios and CheckBox2_CheckedChanged reach these columns by index.
        DataGrid1.Columns.Add("CodBarras", "Código")
        DataGrid1.Columns("CodBarras").Name = "CodBarras"
        DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
        DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("CodBarras").Visible = True
        DataGrid1.Columns("CodBarras").Width = 120
        DataGrid1.Columns("CodBarras").ReadOnly = True


        DataGrid1.Columns.Add("Stock", "Stock")
        DataGrid1.Columns("Stock").Name = "Stock"
        DataGrid1.Columns("Stock").DataPropertyName = "Stock"
        DataGrid1.Columns("Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Stock").DefaultCellStyle.BackColor = Color.Lavender
        DataGrid1.Columns("Stock").Width = 90
        DataGrid1.Columns("Stock").Visible = True
        ' Stock and StockMinimo are the only editable columns, and the lavender background marks
        ' them. Every other value comes from the query and is not saved.
        DataGrid1.Columns("Stock").ReadOnly = False

        DataGrid1.Columns.Add("StockMinimo", "Stock Mínimo")
        DataGrid1.Columns("StockMinimo").Name = "StockMinimo"
        DataGrid1.Columns("StockMinimo").DataPropertyName = "StockMinimo"
        DataGrid1.Columns("StockMinimo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("StockMinimo").DefaultCellStyle.BackColor = Color.Lavender
        DataGrid1.Columns("StockMinimo").Width = 90
        DataGrid1.Columns("StockMinimo").Visible = True
        DataGrid1.Columns("StockMinimo").ReadOnly = False


        DataGrid1.Columns.Add("PrecioFactura", "Precio " & Divisa())
        DataGrid1.Columns("PrecioFactura").Name = "PrecioFactura"
        DataGrid1.Columns("PrecioFactura").DataPropertyName = "PrecioFactura"
        ' The format is the "C" currency specifier with D appended. The same format is used for
        ' Valorizacion and for the totals captions.
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Format = "C" & D
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("PrecioFactura").Width = 90
        DataGrid1.Columns("PrecioFactura").Visible = True
        DataGrid1.Columns("PrecioFactura").ReadOnly = True


        DataGrid1.Columns.Add("Valorizacion", "Valoriz. " & Divisa())
        DataGrid1.Columns("Valorizacion").Name = "Valorizacion"
        DataGrid1.Columns("Valorizacion").DataPropertyName = "Valorizacion"
        DataGrid1.Columns("Valorizacion").DefaultCellStyle.Format = "C" & D
        DataGrid1.Columns("Valorizacion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Valorizacion").Width = 120
        DataGrid1.Columns("Valorizacion").Visible = True
        DataGrid1.Columns("Valorizacion").ReadOnly = True

    End Sub

#End Region

    ''' <summary>
    ''' Only the key code is compared, so modifier keys are ignored.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown

        Dim KeyCode As Short = e.KeyCode
        ' &H7B is F12, which closes the form.
        If KeyCode = &H7B Then
            Close()
        End If
        ' &H1B is Escape. It empties the search box, which makes TextChanged do nothing, restores
        ' the normal highlight colour that Enter turned red, and selects the first row when there
        ' is one.
        If KeyCode = &H1B Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

    End Sub

#Region " Busqueda en Grilla"

    Private Sub Text1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress

        ' On Error Resume Next means that if Rows(0) fails because the grid is empty, the handler
        ' moves on.
        Dim KeyAscii As Short = AscW(e.KeyChar)
        On Error Resume Next
        ' Enter moves focus to the grid with a red selection colour so the row found by the search
        ' stands out. With an empty box the first row is selected.
        If KeyAscii = 13 Then
            If Text1.Text = "" Then
                DataGrid1.Rows(0).Cells(0).Selected = True
            End If
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
            DataGrid1.Focus()

        End If
        ' KeyAscii is not changed in this handler, so the typed character passes through as is.
        ' Only a NUL character is marked handled.
        e.KeyChar = ChrW(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If

    End Sub

    Private Sub Text1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.TextChanged

        ' Cadena is rebuilt on every keystroke as a Like pattern from the typed words.
        Cadena = ""
        Dim partes() As String
        Dim dato As String
        Dim l As Long

        Select Case Text1.Text
            Case ""
            Case Else
                ' Example: "coca 1.5" splits into "coca", "1" and "5" and becomes "coca* 1* 5*".
                ' With CheckBox1 checked it becomes "*coca* 1* 5*", so the first word may appear
                ' anywhere rather than only at the start. Empty pieces from repeated separators
                ' are skipped.
                partes = Text1.Text.Split(New Char() {" "c, ","c, "."c, ":"c, ControlChars.Tab})
                Dim haya As Boolean = False
                For Each dato In partes
                    If dato <> "" Then
                        If haya Then
                            Cadena = Cadena & " "
                        Else
                            If CheckBox1.Checked Then
                                Cadena = "*" & Cadena
                            End If
                        End If
                        Cadena = Cadena & dato & "*"
                        haya = True
                    End If
                Next

                Try
                ' Rows are scanned in display order, and the first row whose upper-cased value
                ' matches the upper-cased pattern is selected and ends the loop.
                For l = 0 To DataGrid1.RowCount - 1

                    DataGrid1.ClearSelection()
                    RegistroActual = l

                    ' CheckBox2 picks the column to search: the barcode when checked, the built
                    ' description otherwise.
                    If CheckBox2.Checked Then ' "Codigo de Barra"
                        If UCase(DataGrid1.Rows(l).Cells("CodBarras").Value.ToString) Like UCase(Cadena) Then
                            DataGrid1.Refresh()
                            DataGrid1.Rows(l).Cells(0).Selected = True
                            Exit For
                        End If
                    Else ' " Descripcion"
                        If UCase(DataGrid1.Rows(l).Cells("Descripcion").Value.ToString) Like UCase(Cadena) Then
                            DataGrid1.Refresh()
                            DataGrid1.Rows(l).Cells(0).Selected = True
                            Exit For
                        End If
                    End If

                    ' This runs only when the last row has been tested without a match. It removes
                    ' the last typed character, and that assignment raises TextChanged again,
                    ' which searches with the shorter text.
                    If RegistroActual + 1 = Totalregistros Then
                        MsgBox("No se encontraron Registros", MsgBoxStyle.Information)
                        DataGrid1.ClearSelection()
                        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
                        DataGrid1.Focus()
                        DataGrid1.Rows(0).Cells(0).Selected = True
                        Text1.Text = Text1.Text.Remove(Text1.Text.Length - 1)
                        Text1.SelectionStart = Text1.Text.Length
                        Text1.Focus()
                    End If
                Next
                Catch ex As ArgumentException
                    ' An unfinished "[" list is not a valid pattern yet, so the search waits for more text.
                End Try
                ' With no records, RegistroActual becomes -1 so the caption reads "Registro: 0 de
                ' 0".
                If Totalregistros = 0 Then RegistroActual = -1

                ' The addition is done before the concatenation. For example, RegistroActual 4
                ' with 10 records shows "Registro: 5 de 10".
                JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
        End Select

    End Sub

#End Region

    Private Sub DataGrid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

    End Sub

    Private Sub DataGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter

        ' Keeps the caption in step with the row the user moves to in the grid.
        RegistroActual = DataGrid1.CurrentRow.Index
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

    End Sub

    Private Sub DataGrid1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid1.DataError

        ' Runs when a cell value cannot be committed, such as text typed into Stock. It shows a
        ' message and then sends the keystroke "^Z" to the focused control.
        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")

    End Sub

    Private Sub DataGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid1.KeyDown

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' Sel is set to 9 before ItemSel is shown and reset to 0 after the dialog closes. The
        ' dialog's result is taken only when Salida is true, and NroItem then becomes the
        ' Proveedor filter.
        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then Proveedor.Text = NroItem
        Sel = 0

    End Sub

#Region " Botones"

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Empties every filter control before reloading, so the reload applies none of these
        ' filters.
        Rubro.Text = ""
        Marca.Text = ""
        Envase.Text = ""
        Proveedor.Text = ""
        Descripcion.Text = ""
        ValorStock.Text = ""
        Seccion.Text = ""
        StockMinCheck.Checked = False
        CargarGrilla()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        CargarGrilla()

    End Sub

    Private Function OperadorValido() As Boolean

        ' Operador.Text is pasted into the SQL text rather than passed as a parameter, so only
        ' these six comparison operators are accepted. Any other text drops both the stock
        ' condition and its parameter.
        Return Array.IndexOf(New String() {"=", "<", ">", "<=", ">=", "<>"}, Operador.Text.Trim) >= 0

    End Function

    ''' <summary>
    ''' The OLE DB ? placeholders are positional. Parameters must be added in the same order as the
    ''' conditions in Cadena, and each condition and its parameter test the same control, so the two
    ''' always stay paired. The @ names are not used for matching. Example: Rubro "Bebidas" with
    ''' Operador "&gt;" and ValorStock "5" gives " and Rubro = ?  and Stock &gt; ? " with parameters
    ''' Bebidas and 5.
    ''' </summary>
    Sub CargarGrilla()

        Try

            ' CodigoSeccion is read just after this call to build the section condition.
            CargaCodSecciones()

            Cadena = ""
            Cadena = IIf(CodigoSeccion = "", "", " and CodSeccion = ? ") & _
                        IIf(Rubro.Text = "", "", " and Rubro = ? ") & _
                        IIf(Marca.Text = "", "", " and Marca = ? ") & _
                        IIf(Envase.Text = "", "", " and Envase = ? ") & _
                        IIf(Proveedor.Text = "", "", " and CodProveedor = ? ") & _
                        IIf(Descripcion.Text = "", "", " and Descripcion = ? ") & _
                        IIf((ValorStock.Text = "" Or Not OperadorValido()), "", " and Stock " & Operador.Text & " ? ") & _
                        IIf(StockMinCheck.Checked = False, "", " and stock <= StockMinimo ")
            ' "rubro >= ''" is a base condition so every fragment in Cadena can begin with " and".
            ' The aliases Descripcion and Valorizacion match the grid's DataPropertyName values.
            Dim sql As New OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, " & _
            "Articulos.CodBarras, Stock, StockMinimo, PrecioFactura, (PrecioFactura * Stock) as Valorizacion " & _
            " from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on " & _
            "(Articulos.CodUnidad=Unidades.Codigo)) where rubro >= '' " & Cadena & " order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection)

            sql.Parameters.Clear()

            If CodigoSeccion <> "" Then
                ' Val turns non-numeric text into 0 rather than failing. The same holds for
                ' Proveedor and ValorStock below.
                sql.Parameters.Add("@CodSeccion", Data.OleDb.OleDbType.SmallInt).Value = Val(CodigoSeccion)
            End If
            If Rubro.Text <> "" Then
                sql.Parameters.Add("@CodRubro", Data.OleDb.OleDbType.WChar, 60).Value = Rubro.Text
            End If
            If Marca.Text <> "" Then
                sql.Parameters.Add("@CodMarca", Data.OleDb.OleDbType.WChar, 60).Value = Marca.Text
            End If
            If Envase.Text <> "" Then
                sql.Parameters.Add("@Envase", Data.OleDb.OleDbType.WChar, 60).Value = Envase.Text
            End If
            If Proveedor.Text <> "" Then
                sql.Parameters.Add("@Proveedor", Data.OleDb.OleDbType.SmallInt).Value = Val(Proveedor.Text)
            End If
            If Descripcion.Text <> "" Then
                sql.Parameters.Add("@Descripcion", Data.OleDb.OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ValorStock.Text <> "" And OperadorValido() Then
                sql.Parameters.Add("@ValorStock", Data.OleDb.OleDbType.Double).Value = Val(ValorStock.Text)
            End If

            ' The table is cleared and refilled in place, so the grid bound to it shows only the
            ' new result.
            dbDataTable.Clear()
            dbAdapter.SelectCommand = sql
            dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
            dbAdapter.Fill(dbDataTable)
            DataGrid1.DataSource = dbDataTable
            ' Totalregistros drives the end-of-search test in Text1_TextChanged and every "de m"
            ' caption.
            Totalregistros = dbDataTable.Rows.Count
            If Totalregistros = 0 Then RegistroActual = -1
            JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros


            ' The fragment is rebuilt the same way because the totals command is a separate
            ' command with its own parameter list, which must follow the same order.
            Cadena = ""
            Cadena = IIf(CodigoSeccion = "", "", " and CodSeccion = ? ") & _
                        IIf(Rubro.Text = "", "", " and Rubro = ? ") & _
                        IIf(Marca.Text = "", "", " and Marca = ? ") & _
                        IIf(Envase.Text = "", "", " and Envase = ? ") & _
                        IIf(Proveedor.Text = "", "", " and CodProveedor = ? ") & _
                        IIf(Descripcion.Text = "", "", " and Descripcion = ? ") & _
                        IIf((ValorStock.Text = "" Or Not OperadorValido()), "", " and Stock " & Operador.Text & " ? ") & _
                        IIf(StockMinCheck.Checked = False, "", " and stock <= StockMinimo ")


            ' Both sums cover the same filtered articles as the grid. CostoStock uses Costo, which
            ' the grid never shows.
            Dim Totalsql As New OleDbCommand("select sum (Articulos.PrecioFactura * Articulos.Stock) as Valorizacion , " & _
             "sum (Articulos.Costo * Articulos.Stock) as CostoStock  from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on " & _
             "(Articulos.CodUnidad=Unidades.Codigo)) where Articulos.CodBarras >= '' " & Cadena & " ", dbConnection)


            Totalsql.Parameters.Clear()

            If CodigoSeccion <> "" Then
                Totalsql.Parameters.Add("@CodSeccion", Data.OleDb.OleDbType.SmallInt).Value = Val(CodigoSeccion)
            End If
            If Rubro.Text <> "" Then
                Totalsql.Parameters.Add("@CodRubro", Data.OleDb.OleDbType.WChar, 60).Value = Rubro.Text
            End If
            If Marca.Text <> "" Then
                Totalsql.Parameters.Add("@CodMarca", Data.OleDb.OleDbType.WChar, 60).Value = Marca.Text
            End If
            If Envase.Text <> "" Then
                Totalsql.Parameters.Add("@Envase", Data.OleDb.OleDbType.WChar, 60).Value = Envase.Text
            End If
            If Proveedor.Text <> "" Then
                Totalsql.Parameters.Add("@Proveedor", Data.OleDb.OleDbType.SmallInt).Value = Val(Proveedor.Text)
            End If
            If Descripcion.Text <> "" Then
                Totalsql.Parameters.Add("@Descripcion", Data.OleDb.OleDbType.WChar, 255).Value = Descripcion.Text
            End If
            If ValorStock.Text <> "" And OperadorValido() Then
                Totalsql.Parameters.Add("@ValorStock", Data.OleDb.OleDbType.Double).Value = Val(ValorStock.Text)
            End If

            TotaldbDataTable.Clear()
            TotaldbAdapter.SelectCommand = Totalsql
            TotaldbAdapter.Fill(TotaldbDataTable)
            ' SUM over no rows returns NULL, so IsDBNull turns an empty result into 0 before
            ' formatting.
            StockPrecio.Texto = "Precio Stock: " & Format(IIf(IsDBNull(TotaldbDataTable.Rows(0)("Valorizacion")), 0, TotaldbDataTable.Rows(0)("Valorizacion")), "C" & D)
            StockCosto.Texto = "Costo Stock: " & Format(IIf(IsDBNull(TotaldbDataTable.Rows(0)("CostoStock")), 0, TotaldbDataTable.Rows(0)("CostoStock")), "C" & D)

        Catch ex As Exception
            ' Any failure in loading or totals is only shown as a message. The grid keeps what was
            ' filled before the error.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub JrBtnNet17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet17.Click


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Try

            Dim l As Long
            ' Applies the bulk change to every loaded row, but only in the grid. Nothing reaches
            ' the database until GuardarCambios.
            For l = 0 To dbDataTable.Rows.Count - 1
                RegistroActual = l
                DataGrid1.Rows(l).Cells(2).Selected = True
                If RadioButton1.Checked Then
                    If stock.Checked Then 'Actualizar Stock Real
                        ' Adds SumaResta to Stock, so a negative value subtracts: Stock 10 with
                        ' "-3" becomes 7.
                        DataGrid1.Rows(l).Cells(2).Value += CDec(SumaResta.Text)
                    End If
                    If stockmin.Checked Then
                        DataGrid1.Rows(l).Cells(3).Value += CDec(SumaResta.Text)
                    End If
                End If
                If RadioButton2.Checked Then
                    If stock.Checked Then 'Actualizar Stock Real
                        ' RadioButton2 replaces the checked columns with the fixed value in Valor.
                        DataGrid1.Rows(l).Cells(2).Value = CDec(Valor.Text)
                    End If
                    If stockmin.Checked Then
                        DataGrid1.Rows(l).Cells(3).Value = CDec(Valor.Text)
                    End If
                End If
                If Totalregistros = 0 Then RegistroActual = -1
                JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
            Next l
            ' With no rows, Rows(0) raises and the message shows the exception text.
            DataGrid1.Rows(0).Cells(0).Selected = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Proveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Proveedor.TextChanged

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Reloads only when the user confirmed the save, so Valorizacion and the totals are
        ' recomputed from the stored values.
        If GuardarCambios() Then CargarGrilla()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Close()

    End Sub

#End Region

    ''' <summary>
    ''' Asks for confirmation and returns False on No. It writes Stock and StockMinimo for every
    ''' loaded row, changed or not, and looks up each article by its CodBarras.
    ''' </summary>
    Function GuardarCambios() As Boolean

        Dim Resp As Byte = MsgBox("Se guardarán todos los cambios hechos en la Grilla en el Total de Registros Filtrados, ¿Continuar?", MsgBoxStyle.YesNo)

        If Resp = MsgBoxResult.No Then Return False

        Try

            Dim l As Long
            cmd.CommandType = CommandType.Text
            cmd.Connection = dbConnection
            ' One connection is opened for the whole loop, and every UPDATE runs on it.
            dbConnection.Open()
            For l = 0 To dbDataTable.Rows.Count - 1
                RegistroActual = l
                ' The parameters are added in the order StockMinimo, Stock, CodBarras to match the
                ' three placeholders.
                cmd.CommandText = "UPDATE Articulos SET StockMinimo= ?, Stock= ? WHERE CodBarras =? "
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@StockMinimo", Data.OleDb.OleDbType.Double).Value = CDbl(DataGrid1.Rows(l).Cells("StockMinimo").Value)
                ' Stock is read by index 2 and CodBarras by index 1, which follows the column
                ' order in ConfigGrid.
                cmd.Parameters.Add("@Stock", Data.OleDb.OleDbType.Double).Value = CDbl(DataGrid1.Rows(l).Cells(2).Value)
                cmd.Parameters.Add("@CodBarras", Data.OleDb.OleDbType.WChar, 13).Value = DataGrid1.Rows(l).Cells(1).Value
                ' Each UPDATE commits by itself, so when a row fails, the rows before it are
                ' already saved.
                cmd.ExecuteNonQuery()
                If Totalregistros = 0 Then RegistroActual = -1
                JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
            Next l
            dbConnection.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the connection when an exception skipped the Close in the loop.
            If dbConnection.State = ConnectionState.Open Then dbConnection.Close()
        End Try
        ' The function returns True after any confirmed attempt, including one that showed an
        ' error, so Button3 reloads in both cases.
        Return True

    End Function

    Private Sub JrBtnNet15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JrBtnNet15.Click

        ' The help text describes both ways of changing stock and says changes are kept only after
        ' "Guardar Cambios".
        MsgBox("- Para Cambiar el Stock Minimo o el Stock se procede de la siguiente forma: Después de aplicar los filtros necesarios para ajustar la selección a lo requerido, " & _
               "procedemos a cambiar en la grilla el Stock y dando 'Enter' confirmamos y pasamos al inmadiato inferiror en la columna. Para el Stock Minimo se procede de la misma forma. Para que los " & _
               "cambios realizados sean permanentes debemos presionar 'Guardar Cambios' y para imprimir el listado, 'Imprimir'. Otra forma es utilizar las opciones de sumar, restar o reemplazar por valor fijo " & _
                "y luego el botón Aplicar.", MsgBoxStyle.Information, "Ayuda del actualizador de Stock")

    End Sub

    Private Sub JrBtnNet14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        ' Switching the search column restarts the search from an empty box with the normal
        ' highlight colour.
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
        DataGrid1.Focus()
        If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True

        ' Sorts by the column now being searched, so the row-order scan finds matches in the order
        ' of that column.
        If CheckBox2.Checked Then
            DataGrid1.Sort(DataGrid1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        Else
            DataGrid1.Sort(DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End If

        Text1.Focus()

    End Sub

End Class
