' Lists the articles of a second Jet database file, opened from disk or downloaded, whose barcodes
' are not yet in the shop database on dbConnection, and copies the checked ones into it. Carga
' points dbConnection2 at the chosen file, fills the filter combos and builds the grid.
' CargarGrilla then requeries with those filters, and typing in Text1 moves the selection by
' wildcard search. Button9 inserts each checked article and turns its source codes into shop codes
' by name, through paired Buscar and Crear functions that share the Nueva and Nuevo fields and
' SinProveedor. The print handlers list the grid rows over as many pages as needed.
Imports System.Data.OleDb
Public Class ImportarArticulos

    ''' <summary>
    ''' Adapter and table behind the grid. CargarGrilla sets this adapter's SelectCommand. Carga
    ''' fills the same dbDataTable through a local adapter of the same name, so both leave their
    ''' rows in the table the grid is bound to.
    ''' </summary>
    Dim dbAdapter As New OleDb.OleDbDataAdapter
    Dim dbDataSet As New DataSet
    Dim dbDataTable As New DataTable
    ''' <summary>
    ''' Feed the "Registro: n de m" label. RegistroActual is a zero-based row index shown plus one.
    ''' It is set to -1 whenever the table is empty, so an empty result reads "Registro: 0 de 0".
    ''' </summary>
    Dim Totalregistros As Long, RegistroActual As Long
    Dim vali As New Validar

    ''' <summary>
    ''' KeyPreview is on, so this handler sees keys before the focused control. F12 closes, Escape
    ''' clears the search, and F1 and F2 toggle global and code search. The reset steps select Rows(0)
    ''' only when it exists.
    ''' </summary>
    Private Sub ImportarArticulos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F12 Then
            Me.Close()
        End If

        ' Restores the normal highlight color, which Enter in Text1 turns red, and puts the first
        ' row back under the selection before focus returns to the search box.
        If e.KeyCode = Keys.Escape Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True

            Text1.Focus()
        End If

        ' Setting Checked raises CheckBox1_CheckedChanged, which performs the same reset, so these
        ' steps run twice and end in the same state.
        If e.KeyCode = Keys.F1 Then
            If CheckBox1.Checked = True Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True

            Text1.Focus()
        End If

        ' Flipping CheckBox2 also raises CheckBox2_CheckedChanged, which re-sorts the grid by the
        ' barcode or description column to suit the new search mode.
        If e.KeyCode = Keys.F2 Then
            If CheckBox2.Checked = True Then
                CheckBox2.Checked = False
            Else
                CheckBox2.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True

            Text1.Focus()
        End If

    End Sub

    Public Sub Carga(ByVal Archivo As String)
        Try

            CambiarCursor()
            ' Only the connection string changes here. Each adapter declared on dbConnection2
            ' follows it, and Fill opens and closes a closed connection itself, so the fills below
            ' leave it closed.
            dbConnection2.ConnectionString = ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Archivo + ";Persist Security Info=false;Jet OLEDB:Database Password=" + Contraseña + ";")

            ' Each lookup block below clears its table, reloads it from the source file and binds
            ' it to a combo with suggest-append completion. Setting Text to "" afterwards leaves
            ' the box blank, and CargarGrilla treats a blank box as no filter.
            RubrosdbDatatable.Clear()
            RubrosdbAdapter.FillSchema(RubrosdbDataset, SchemaType.Source, "Rubros")
            RubrosdbAdapter.Fill(RubrosdbDatatable)
            Rubro.DataSource = RubrosdbDatatable
            Rubro.DisplayMember = "Rubro"
            Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
            Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Rubro.Text = ""

            MarcasdbDatatable.Clear()
            MarcasdbAdapter.FillSchema(MarcasdbDataset, SchemaType.Source, "Marcas")
            MarcasdbAdapter.Fill(MarcasdbDatatable)
            Marca.DataSource = MarcasdbDatatable
            Marca.DisplayMember = "Marca"
            Marca.AutoCompleteSource = AutoCompleteSource.ListItems
            Marca.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Marca.Text = ""

            EnvasesdbDatatable.Clear()
            EnvasesdbAdapter.FillSchema(EnvasesdbDataset, SchemaType.Source, "Envases")
            EnvasesdbAdapter.Fill(EnvasesdbDatatable)
            Envase.DataSource = EnvasesdbDatatable
            Envase.DisplayMember = "Envase"
            Envase.AutoCompleteSource = AutoCompleteSource.ListItems
            Envase.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Envase.Text = ""

            DescripciondbDatatable.Clear()
            ' This combo lists the distinct article descriptions of the source file, so its filter
            ' in CargarGrilla matches one exact description.
            DescripciondbAdapter.FillSchema(DescripciondbDataset, SchemaType.Source, "Descripcion")
            DescripciondbAdapter.Fill(DescripciondbDatatable)
            Descripcion.DataSource = DescripciondbDatatable
            Descripcion.DisplayMember = "Descripcion"
            Descripcion.AutoCompleteSource = AutoCompleteSource.ListItems
            Descripcion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Descripcion.Text = ""

            SeccionesdbDatatable.Clear()
            SeccionesdbAdapter.FillSchema(SeccionesdbDataset, SchemaType.Source, "Secciones")
            SeccionesdbAdapter.Fill(SeccionesdbDatatable)
            Seccion.DataSource = SeccionesdbDatatable
            Seccion.DisplayMember = "Seccion"
            Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
            Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Seccion.Text = ""

            dbDataTable.Clear()
            ' Builds each row's display text "rubro - marca - descripcion - envase - cantidad
            ' unidad" and keeps only articles whose barcode is absent from the shop's Articulos,
            ' which Jet reaches through the bracketed [file;Pwd=...] external-database form. The
            ' inner joins drop articles that lack a matching Rubro, Marca, Envase or Unidad row.
            ' Where + joins text, Jet yields Null if either side is Null, and the surrounding &
            ' treats that Null as empty, so a Null Envase or Unidad also drops its adjoining
            ' separator.
            Dim dbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, Articulos.* from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) where [Articulos].[Codbarras] not in (select [Articulos].[Codbarras] from [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Articulos]) order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection2)
            dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
            dbAdapter.Fill(dbDataTable)
            ' Bound after CofigGrid lays out its columns, with no others generated; bound first, Mono
            ' keeps the generated columns beside them.
            DataGrid1.DataSource = Nothing
            CofigGrid()
            DataGrid1.AutoGenerateColumns = False
            DataGrid1.DataSource = dbDataTable

            Totalregistros = dbDataTable.Rows.Count
            If Totalregistros = 0 Then RegistroActual = -1
            JrBtnNet17.Texto = "Registro: " + (RegistroActual + 1).ToString() + " de " + Totalregistros.ToString()

            MOk()

        Catch ex As Exception
            ' MOk runs on both paths: after the grid work on success, before the message on
            ' failure.
            MOk()
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the five columns by hand, in a fixed order that other code relies on. Index 0 is the
    ''' description and index 1 the barcode, for CheckBox2's sort and the search's Cells(0)
    ''' selection. The names Descripcion, CodBarras, PrecioFactura, Importar and Proveedor are the
    ''' keys used by search, printing and import. Carga turns AutoGenerateColumns off again before
    ''' binding; a caller that binds straight after this method must do the same.
    ''' </summary>
    Public Sub CofigGrid()

        DataGrid1.Columns.Clear()
        DataGrid1.AutoGenerateColumns = True
        DataGrid1.AutoResizeColumns()
        DataGrid1.AutoResizeRows()

        DataGrid1.ScrollBars = ScrollBars.Both

        DataGrid1.Font = New Font("Microsof Sans Serif", 12)

        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font.Size, 12)

        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)

        DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Added under the name "Decripcion" and renamed on the next line; only the final Name
        ' matters to the lookups elsewhere.
        DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
        DataGrid1.Columns(0).Name = "Descripcion"
        DataGrid1.Columns(0).DataPropertyName = "Descripcion"
        DataGrid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGrid1.Columns(0).Visible = True
        DataGrid1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
        DataGrid1.Columns(0).Width = 450
        DataGrid1.Columns(0).ReadOnly = True

        DataGrid1.Columns.Add("CodBarras", "Código")
        DataGrid1.Columns("CodBarras").Name = "CodBarras"
        DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
        DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("CodBarras").Visible = True
        DataGrid1.Columns("CodBarras").Width = 150
        DataGrid1.Columns("CodBarras").ReadOnly = True

        DataGrid1.Columns.Add("PrecioFactura", "Precio " & Divisa())
        DataGrid1.Columns("PrecioFactura").Name = "PrecioFactura"
        DataGrid1.Columns("PrecioFactura").DataPropertyName = "PrecioFactura"
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Format = "C" & D
        DataGrid1.Columns("PrecioFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("PrecioFactura").Visible = True
        DataGrid1.Columns("PrecioFactura").ReadOnly = True

        ' The Importar column has no DataPropertyName, so its checks live only in the grid rows.
        ' Button2, Button3 and Button9 read and write them there, and rebinding the grid yields
        ' rows with no checks.
        Dim Chk As New DataGridViewCheckBoxColumn
        DataGrid1.Columns.Add(Chk)
        DataGrid1.Columns(3).Name = "Importar"
        DataGrid1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns(3).Visible = True
        DataGrid1.Columns(3).DefaultCellStyle.BackColor = Color.Beige

        DataGrid1.Columns.Add("Proveedor", "Proveedor")
        DataGrid1.Columns("Proveedor").Name = "Proveedor"
        ' Shows the numeric CodProveedor, not a provider name. Its visibility follows
        ' ImpProveedores, both here and in ImpProveedores_CheckedChanged.
        DataGrid1.Columns("Proveedor").DataPropertyName = "CodProveedor"
        DataGrid1.Columns("Proveedor").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        If ImpProveedores.Checked Then
            DataGrid1.Columns("Proveedor").Visible = True
        Else
            DataGrid1.Columns("Proveedor").Visible = False
        End If
        DataGrid1.Columns("Proveedor").Width = 100
        DataGrid1.Columns("Proveedor").ReadOnly = True

    End Sub

    ''' <summary>
    ''' Handles the same two keys as the form's KeyDown. When the form receives the key as well, the
    ''' steps run twice and end in the same state.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        If e.KeyCode = Keys.F12 Then
            Me.Close()
        End If

        If e.KeyCode = Keys.Escape Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True

            Text1.Focus()
        End If

    End Sub

    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Int16 = Asc(e.KeyChar)

        ' Errors are ignored, so Enter on an empty grid, where Rows(0) does not exist, still moves
        ' focus into the grid.
        On Error Resume Next
        If KeyAscii = 13 Then
            If Text1.Text = "" Then

                DataGrid1.Rows(0).Cells(0).Selected = True   'No se preciono nada en el formulario, devuelvo la cadena al primer producto

            End If

            ' The red selection shows while the grid has focus after Enter; Escape and the
            ' checkbox handlers restore the normal color.
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
            DataGrid1.Focus()

        End If


        ' KeyAscii is written back unchanged; a key with character code 0 is marked handled so it
        ' does not reach the box.
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Runs the incremental search on every edit. The text is split into words, each word gets a
    ''' trailing *, the words are joined by single spaces, and CheckBox1 adds a leading *. The first
    ''' row whose upper-cased text matches under Like gets selected. For "beb coca" the pattern is
    ''' "beb* coca*", which matches "BEBIDAS - COCA COLA - ..." because the row starts with BEB and
    ''' later contains " COCA". With CheckBox1 on, the pattern becomes "*beb* coca*" and BEB may
    ''' appear anywhere.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text1.TextChanged

        Cadena = ""

        Select Case Text1.Text

            ' An empty box, left by Escape, by the checkbox handlers or by the last backspace,
            ' changes nothing: the selection and the label stay as they were.
            Case ""


            Case Else

                ' Consecutive separators give empty pieces, which the loop skips, so "a,,b" yields
                ' the same pattern as "a b".
                Dim Buffer As String() = Text1.Text.Split(New Char() {" "c, ","c, "."c, ":"c, ControlChars.Tab})

                Dim myString As String
                Dim uno As Boolean = False

                For Each myString In Buffer
                    If myString <> "" Then
                        ' The leading * goes only before the first word, since uno is still False
                        ' there.
                        If uno Then
                            Cadena = Cadena & " "
                        Else
                            If CheckBox1.Checked = True Then
                                Cadena = "*" & Cadena
                            End If
                        End If
                        Cadena = Cadena & myString & "*"
                        uno = True
                    End If

                Next

                Dim CantReg As Long

                Try
                ' ClearSelection runs for each row, so only the matched row, if any, keeps a
                ' selected cell. RegistroActual tracks the row being tested and ends on the match
                ' or on the last row.
                For CantReg = 0 To (DataGrid1.RowCount - 1)
                    DataGrid1.ClearSelection()
                    RegistroActual = CantReg


                    If CheckBox2.Checked = True Then
                        ' Barcodes are matched against the same pattern, so with CheckBox2 on,
                        ' "779" finds the first barcode starting with 779 in the current sort
                        ' order.
                        If UCase(DataGrid1.Rows(CantReg).Cells("CodBarras").Value.ToString()) Like UCase(Cadena) Then

                            DataGrid1.Refresh()
                            DataGrid1.Rows(CantReg).Cells(0).Selected = True

                            Exit For

                        End If
                    Else
                        If UCase(DataGrid1.Rows(CantReg).Cells("Descripcion").Value.ToString()) Like UCase(Cadena) Then

                            DataGrid1.Refresh()
                            DataGrid1.Rows(CantReg).Cells(0).Selected = True

                            Exit For

                        End If

                    End If

                    ' Reached only after the last row failed to match. Removing the last typed
                    ' character raises TextChanged again, so the search reruns on the shorter text
                    ' inside this call before the focus and label steps finish. Removing the only
                    ' character leaves an empty box, which does nothing.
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
                    ' An incomplete pattern, such as an open bracket, matches nothing until it is completed.
                End Try

                ' The label reports the matched row one-based, or the last row after a miss. For
                ' 40 rows with a match at index 4 it reads "Registro: 5 de 40".
                If Totalregistros = 0 Then RegistroActual = -1

                JrBtnNet17.Texto = "Registro: " + (RegistroActual + 1).ToString() + " de " + Totalregistros.ToString()

        End Select

    End Sub

    Private Sub DataGrid1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

    End Sub

    ''' <summary>
    ''' Keeps the counter in step as the user moves through the grid by mouse or keyboard;
    ''' CurrentRow.Index is zero-based, hence the +1 in the label.
    ''' </summary>
    Private Sub DataGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter


        RegistroActual = DataGrid1.CurrentRow.Index
        If Totalregistros = 0 Then RegistroActual = -1

        JrBtnNet17.Texto = "Registro: " + (RegistroActual + 1).ToString() + " de " + Totalregistros.ToString()

    End Sub

    Private Sub DataGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid1.KeyDown
    End Sub

    ''' <summary>
    ''' Set to 9 only around the ItemSel dialog in Button7, and reset to 0 afterwards and before
    ''' each print run.
    ''' </summary>
    Dim sel As Integer = 0

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        sel = 9

        ' ItemSel reports its result through Salida and NroItem. Only a confirmed choice
        ' overwrites Proveedor, whose text CargarGrilla reads with Val as a provider code.
        ItemSel.ShowDialog()
        ItemSel.Dispose()

        If Salida = True Then
            Proveedor.Text = NroItem
        End If
        sel = 0
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Blank boxes mean no filter in CargarGrilla, so this reloads the full list of articles
        ' still missing from the shop database.
        Rubro.Text = ""
        Marca.Text = ""
        Envase.Text = ""
        Proveedor.Text = ""
        Descripcion.Text = ""
        Seccion.Text = ""
        CargarGrilla()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        CargarGrilla()
    End Sub

    ''' <summary>
    ''' Requeries the source file with the same join and exclusion as Carga, plus one AND clause per
    ''' filled filter box. On Error Resume Next lets each step continue after a failure, so if the
    ''' fill fails the grid is rebound to the cleared table and shows no rows.
    ''' </summary>
    Public Sub CargarGrilla()
        On Error Resume Next

        CambiarCursor()
        Dim cmd As OleDbCommand

        ' Must run before the filter text is built, because it sets CodigoSeccion from the Seccion
        ' box.
        CargaCodSecciones()
        Cadena2 = " [Articulos].[Codbarras] not in (select [Articulos].[Codbarras] from [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Articulos]) "

        ' Section and provider codes are inlined through Val, which reads the leading number of
        ' the text: "12abc" gives 12 and "abc" gives 0. The four text filters use ? placeholders
        ' instead.
        Cadena = IIf(CodigoSeccion = "", "", " and CodSeccion = " & Val(CodigoSeccion) & "") + _
            IIf(Rubro.Text = "", "", " and Rubro = ?") + _
            IIf(Marca.Text = "", "", " and Marca = ?") + _
            IIf(Envase.Text = "", "", " and Envase = ?") + _
            IIf(Proveedor.Text = "", "", " and CodProveedor = " & Val(Proveedor.Text) & "") + _
            IIf(Descripcion.Text = "", "", " and Descripcion = ?")

        cmd = New OleDbCommand("select (rubros.rubro  & ' - ' & marcas.marca & ' - ' & Articulos.descripcion & ' - ' & Envases.Envase + ' - ' & Articulos.cantidadxunidad & ' ' + unidades.unidad) as Descripcion, Articulos.* from ((((Articulos inner join Rubros on (Articulos.CodRubro=Rubros.Codigo)) inner join  Marcas on (Articulos.CodMarca=Marcas.Codigo))  inner join Envases on (Articulos.CodEnvase=Envases.Codigo)) inner join Unidades on (Articulos.CodUnidad=Unidades.Codigo)) where " & Cadena2 & Cadena & " order by rubros.rubro, Marcas.Marca, Articulos.Descripcion, Envases.Envase, Articulos.cantidadxunidad, Unidades.unidad ", dbConnection2)
        ' OleDb binds ? placeholders by position, not by name. These four Adds must stay in the
        ' same order as the Rubro, Marca, Envase and Descripcion clauses, each under the same
        ' condition that added its clause.
        If Rubro.Text <> "" Then cmd.Parameters.AddWithValue("@Rubro", Rubro.Text)
        If Marca.Text <> "" Then cmd.Parameters.AddWithValue("@Marca", Marca.Text)
        If Envase.Text <> "" Then cmd.Parameters.AddWithValue("@Envase", Envase.Text)
        If Descripcion.Text <> "" Then cmd.Parameters.AddWithValue("@Descripcion", Descripcion.Text)

        ' The grid is rebound without CofigGrid, so once Carga has set AutoGenerateColumns to
        ' False the hand-built columns stay as they are.
        dbDataTable.Clear()
        dbAdapter.SelectCommand = cmd
        dbAdapter.FillSchema(dbDataSet, SchemaType.Source, "Articulos")
        dbAdapter.Fill(dbDataTable)

        DataGrid1.DataSource = dbDataTable

        Totalregistros = dbDataTable.Rows.Count
        If Totalregistros = 0 Then RegistroActual = -1
        JrBtnNet17.Texto = "Registro: " + (RegistroActual + 1).ToString() + " de " + Totalregistros.ToString()

        MOk()

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the search and re-sorts, so the search loop, which tests rows top to bottom, finds
    ''' the first match in the active column's order.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
        DataGrid1.Focus()
        If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True

        ' Before Carga the grid has no columns, so the empty branch skips sorting.
        If DataGrid1.Columns.Count < 2 Then
        ElseIf CheckBox2.Checked = True Then
            DataGrid1.Sort(DataGrid1.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        Else
            DataGrid1.Sort(DataGrid1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End If

        Text1.Focus()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' Clearing Text1 raises TextChanged with an empty text, which does nothing.
        Text1.Text = ""
        DataGrid1.ClearSelection()
        DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
        DataGrid1.Focus()
        If DataGrid1.RowCount > 0 Then DataGrid1.Rows(0).Cells(0).Selected = True

        Text1.Focus()
    End Sub


#Region "Impresion"

    ''' <summary>
    ''' Paging state carried across PrintPage calls. linea_actual is the line on the current page,
    ''' each drawn at Alto times its number, and linea_producto is the next grid row to print.
    ''' copias counts copies produced in preview. Button6 and Button8 reset the first two before
    ''' each job, and copias returns to 1 when PrintPage finishes the last copy.
    ''' </summary>
    Dim linea_actual As Int32 = 0
    Dim linea_producto As Int32 = 0
    Dim pagina As Int32 = 1
    Dim copias As Int32 = 1
    Dim i As Integer = 0
    Dim j As Integer = 0

    ''' <summary>
    ''' Draws one page per call: a header, the title, column captions, then grid rows from
    ''' linea_producto until the bottom margin or the last row. Alto is the 10-point Arial line
    ''' height in this page's units, rounded to an Integer, and every vertical position is a
    ''' multiple of it.
    ''' </summary>
    Private Sub ImprimirPrecioArticulos_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirPrecioArticulos.PrintPage

        Dim fnt As New Font("arial", 10, FontStyle.Regular)
        Dim fntBold As New Font("arial", 12, FontStyle.Bold)
        Dim Alto As Integer = fnt.GetHeight(e.Graphics)

        ' A header is drawn when the chosen logo source is available: the image file when
        ' SeleccionLogo is on, otherwise non-empty logo text. From linea_actual 0, the logo branch
        ' puts the title at 5, captions at 7 and the first row at 8. The other branch puts the
        ' program name at 1, the title at 3, captions at 5 and rows from 6.
        If (My.Settings.SeleccionLogo And My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString() + "/ImagenLogo.tmp")) Or (Not My.Settings.SeleccionLogo And Not My.Settings.Logo = "") Then

            If (My.Settings.SeleccionLogo) Then
                If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString() + "/ImagenLogo.tmp") Then
                    Dim image As System.Drawing.Image
                    ' FromFile keeps the file open until Dispose, which runs right after drawing.
                    ' The last two DrawImage arguments are width and height, 175 by 63, at
                    ' position 10,10.
                    image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath.ToString() + "/ImagenLogo.tmp")
                    Dim ImagenVertical As Integer = 10
                    Dim ImagenHorizontal As Integer = 10
                    e.Graphics.DrawImage(image, (ImagenHorizontal), CInt(ImagenVertical), ImagenHorizontal + 165, ImagenVertical + 53)
                    image.Dispose()
                End If
            Else
                If Not IsNothing(My.Settings.Logo) And Not My.Settings.Logo = "" And Not IsNothing(My.Settings.FuenteLogo) Then
                    Dim mybrush As Brush = New SolidBrush(My.Settings.ColorLogoFore)
                    e.Graphics.DrawString(My.Settings.Logo, My.Settings.FuenteLogo, mybrush, 10, 10)
                End If
            End If
            linea_actual += 5
        Else
            linea_actual += 1
            e.Graphics.DrawString(NOMBREPrograma, fntBold, Brushes.Black, 5, Alto * linea_actual)
            linea_actual += 1
            linea_actual += 1
        End If

        e.Graphics.DrawString("   Listado de Artículos", fntBold, Brushes.Black, 0, Alto * linea_actual)
        linea_actual += 1
        linea_actual += 1

        e.Graphics.DrawString("Descripción", fnt, Brushes.Black, 10, Alto * linea_actual)
        e.Graphics.DrawString("código", fnt, Brushes.Black, 444, Alto * linea_actual)
        e.Graphics.DrawString("Precio " & Divisa(), fnt, Brushes.Black, 564, Alto * linea_actual)
        linea_actual += 1

        Dim Fila As Long
        For Fila = linea_producto To DataGrid1.RowCount - 1
            ' The description is lowercased and cut to its first 68 characters, and the barcode to
            ' 15; captions and rows share the x positions 10, 444 and 564.
            e.Graphics.DrawString(Mid(DataGrid1.Rows(Fila).Cells("Descripcion").Value.ToString().ToLower(), 1, 68), fnt, Brushes.Black, 10, Alto * linea_actual)
            e.Graphics.DrawString(Mid(DataGrid1.Rows(Fila).Cells("codbarras").Value.ToString(), 1, 15), fnt, Brushes.Black, 444, Alto * linea_actual)
            ' Formats with a literal dollar sign and two decimals, so 1234.5 prints "$ 1234.50".
            e.Graphics.DrawString(Format((DataGrid1.Rows(Fila).Cells("PrecioFactura").Value), "$ #.#0"), fnt, Brushes.Black, 564, Alto * linea_actual)
            linea_actual += 1
            linea_producto += 1
            ' Ends the page once the next line would start at or below the bottom margin. With
            ' Alto 16 and a bottom margin of 1069, the row at linea_actual 66 is drawn,
            ' linea_actual becomes 67, and 67 times 16 is 1072, which ends the page.
            If linea_actual * Alto >= (e.MarginBounds.Bottom) Then
                pagina += 1
                linea_actual = 0
                e.HasMorePages = True
                Exit For
            End If

            ' After the last row the loop ends with linea_producto equal to RowCount, which the
            ' copy logic below tests.
            If linea_producto > (DataGrid1.RowCount - 1) Then
                e.HasMorePages = False
                linea_actual = 0
                Exit For
            End If
        Next

        ' In preview, copies are produced by restarting from row 0 in the same job until copias
        ' reaches the Copies chosen in the dialog; a printer makes the copies itself. The last branch
        ' resets everything for the next job.
        If linea_producto >= DataGrid1.RowCount And copias < ImprimirPrecioArticulos.PrinterSettings.Copies And ImprimirPrecioArticulos.PrintController.IsPreview Then
            ' With two copies chosen in preview, the first pass ends with copias 1, so it becomes
            ' 2 and printing restarts at row 0. The second pass finds copias not below 2 and takes
            ' the reset branch.
            copias = copias + 1
            linea_actual = 0
            linea_producto = 0
            e.HasMorePages = True
        ElseIf linea_producto >= DataGrid1.RowCount Then
            e.HasMorePages = False
            linea_actual = 0
            linea_producto = 0
            copias = 1
        End If


    End Sub

    ''' <summary>
    ''' Paging state is reset only when the user confirms the dialog, just before Print, so
    ''' PrintPage starts at row 0 on page 1.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrintDialog1.Document = ImprimirPrecioArticulos

        ImprimirPrecioArticulos.DefaultPageSettings.Landscape = False

        ' The stored printer is set on the document and handed to the dialog, so the dialog opens
        ' on it. After OK, the settings chosen there, including Copies, are copied back to the
        ' document before printing.
        ImprimirPrecioArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
        PrintDialog1.PrinterSettings = ImprimirPrecioArticulos.PrinterSettings


        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If (result = System.Windows.Forms.DialogResult.OK) Then

            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            sel = 0
            ImprimirPrecioArticulos.PrinterSettings = PrintDialog1.PrinterSettings
            ImprimirPrecioArticulos.Print()
        End If

    End Sub

    ''' <summary>
    ''' Source section code for the Seccion filter, as text; an empty string means no section filter
    ''' in CargarGrilla.
    ''' </summary>
    Dim CodigoSeccion As String

    ''' <summary>
    ''' Finds the code of the section named in the Seccion box by reloading the source Secciones
    ''' table and comparing names case-insensitively. The first match wins, and no match leaves
    ''' CodigoSeccion empty. If the fill raises, the message is shown and CodigoSeccion keeps its
    ''' earlier value.
    ''' </summary>
    Public Sub CargaCodSecciones()
        On Error GoTo L0
        'Cargo Código de Sección

        If Seccion.Text = "" Then
            CodigoSeccion = ""
            Exit Sub
        End If

        SelSeccionesdbDatatable.Clear()
        SelSeccionesdbAdapter.Fill(SelSeccionesdbDatatable)

        Dim CantReg As Long
        For CantReg = 0 To (SelSeccionesdbDatatable.Rows.Count() - 1)

            With SelSeccionesdbDatatable.Rows
                If UCase(SelSeccionesdbDatatable.Rows(CantReg)("Seccion").ToString()) = UCase(Seccion.Text.ToString()) Then
                    CodigoSeccion = SelSeccionesdbDatatable.Rows(CantReg)("Codigo").ToString()
                    Exit For

                Else
                    CodigoSeccion = ""

                End If
            End With

        Next

        Exit Sub

L0:
        MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Resets the paging state, then the preview dialog drives PrintPage itself; in preview, extra
    ''' copies come from PrintPage restarting the rows.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Try

            linea_actual = 0
            linea_producto = 0
            pagina = 1
            i = 0
            j = 0
            sel = 0

            ImprimirPrecioArticulos.DefaultPageSettings.Landscape = False
            ImprimirPrecioArticulos.PrinterSettings.PrinterName = My.Settings.Impresora
            PrintPreviewDialog1.Document = ImprimirPrecioArticulos
            PrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Unchecked Importar cells start as Nothing, and Button9 treats those as False.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim CantReg As Long

        For CantReg = 0 To (DataGrid1.RowCount - 1)
            DataGrid1.Rows(CantReg).Cells("Importar").Value = True
        Next

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim CantReg As Long

        For CantReg = 0 To (DataGrid1.RowCount - 1)
            DataGrid1.Rows(CantReg).Cells("Importar").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Errors are ignored here, and Carga catches its own. The chosen path goes to nombrearchdown,
    ''' which Button11 also loads after a download.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        On Error Resume Next
        OpenFileDialog1.InitialDirectory = PathArchivo + "\Autoback"
        OpenFileDialog1.Title = "Seleccionar Base de Datos"
        OpenFileDialog1.Filter = "Archivos Base de Datos(.accdb/.mdb)|*.mdb;*.accdb|Todos los Archivos (*.*)|*.*"
        OpenFileDialog1.FileName = ""

        Dim DiagReslt As DialogResult = OpenFileDialog1.ShowDialog()

        If (DiagReslt = System.Windows.Forms.DialogResult.OK) Then

            nombrearchdown.Text = OpenFileDialog1.FileName
            Carga(nombrearchdown.Text)

        End If

    End Sub

    ''' <summary>
    ''' Maps the catalog chosen in Bases to a remote file, downloads it and loads whatever path
    ''' nombrearchdown then holds. If nothing is selected, SelectedItem.ToString raises and the
    ''' catch shows the message; an unknown entry shows "Error" and stops.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        Try
            Dim ima As String
            Dim Seleccion As String = Bases.SelectedItem.ToString()

            Select Case Seleccion
                Case "Ferreterias"
                    ima = "https://basesmaestras.example/ferreterias.mdb"
                Case "Importados"
                    ima = "https://basesmaestras.example/importados.mdb"
                Case "Supermercados"
                    ima = "https://basesmaestras.example/ventas.mdb"
                Case Else
                    MsgBox("Error")
                    Exit Sub
            End Select

            ' When Download stops early or fails, nombrearchdown keeps its earlier path, so Carga
            ' reloads that earlier file.
            Download(ima)
            Carga(nombrearchdown.Text)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Evaluated when the form is created. Downloads go to Ventasbk.mdb in the application folder,
    ''' and ArchivoLocal takes PathArchivo as it is at that moment.
    ''' </summary>
    Dim DirLocal As String = My.Application.Info.DirectoryPath
    Dim ArchivoDestino As String = DirLocal + "\Ventasbk.mdb"
    Dim ArchivoLocal As String = PathArchivo & "\ventas.accdb"
    ''' <summary>
    ''' Downloads the file to ArchivoDestino, overwriting any earlier copy, and passes it through
    ''' ActualizarBasedeDatosSQL. On success it puts the path in nombrearchdown for Carga.
    ''' </summary>
    Private Sub Download(ByRef archivoHTTP As String)

        Dim dbConnection As OleDb.OleDbConnection
        Dim sec1 As Integer = DateAndTime.Timer

        Try

            If DirLocal <> "" Then

                ' The arguments after the target are an empty user name and password, a progress
                ' dialog, a 500 ms connection timeout and overwrite of an existing file.
                My.Computer.Network.DownloadFile(New Uri(archivoHTTP), ArchivoDestino, "", "", True, 500, True)

                ' Format turns the minutes and seconds into text, and the multiplication turns
                ' them back into a number, giving the elapsed seconds: 75 seconds gives 1 times 60
                ' plus 15, or 75. A download that takes one second or less is reported as an error
                ' and leaves nombrearchdown unchanged.
                If Format((DateAndTime.Timer - sec1) \ 60, "0") * 60 + Format((DateAndTime.Timer - sec1) Mod 60, "0") <= 1 Then
                    MsgBox("¡¡¡Error!!! Descarga completa en: " + Format((DateAndTime.Timer - sec1) \ 60, "0") + " min. " + Format((DateAndTime.Timer - sec1) Mod 60, "0") + " seg.")
                    Exit Sub
                End If

                MsgBox("Descarga completa en: " + Format((DateAndTime.Timer - sec1) \ 60, "0") + " min. " + Format((DateAndTime.Timer - sec1) Mod 60, "0") + " seg.")

                ' Opens the downloaded file with the same password as the source files and hands
                ' the connection to ActualizarBasedeDatosSQL before disposing it.
                dbConnection = New OleDb.OleDbConnection With {.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ArchivoDestino & ";Persist Security Info=False;Jet OLEDB:Database Password=" & Contraseña & ";"}
                ActualizarBasedeDatosSQL(dbConnection)
                dbConnection.Dispose()

            End If

            nombrearchdown.Text = ArchivoDestino

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Imports every checked grid row into the shop database (dbConnection). Each article is read
    ''' again from the source by barcode. Its section, category, brand, container, unit and,
    ''' optionally, provider codes are then translated by name. A Buscar call finds the source name
    ''' and looks it up in the shop table. When that returns 0 or less, the matching Crear call
    ''' inserts the name under a new code; a section is created only when a source name was found.
    ''' No transaction wraps the loop, so articles inserted
    ''' before a failure stay in the shop database.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Try

            Dim result As MsgBoxResult = MsgBox("Se Importaran todos los Artículos Seleccionados. Este proceso puede llevar mucho tiempo y es mejor que la base de datos no este siendo usada por otro usuario. Los codigos de Secciones, Rubros, Marcas, Envases y unidades, dependeran de lo que ya este cargado en la Base de Datos y posiblemente no coincidan con los de la Base de Datos Original, los demás datos seran mantenidos, Salvo los proveedores que se podran agregar posteriormente. ¿Continuar?", MsgBoxStyle.YesNo)
            If result = MsgBoxResult.No Then
                Exit Sub
            End If

            CambiarCursor()

            Dim CantReg As Integer
            Dim CodBarras As String
            Dim CodSeccion As Integer, CodRubro As Integer, CodMarca As Integer, CodEnvase As Integer, CodUnidad As Integer
            Dim CodProveedor As Integer, CodProveedorOrigen As Integer, Descripcion As String

            ' dbConnection stays open for the whole loop, and the Crear inserts need that because
            ' ExecuteNonQuery requires an open connection. A Crear function that fails closes it,
            ' so the next insert raises and the catch below ends the run.
            dbConnection.Open()

            For CantReg = 0 To (DataGrid1.RowCount - 1)
                ' A cell never checked holds Nothing, which VB converts to False, so that row is
                ' skipped.
                If DataGrid1.Rows(CantReg).Cells("Importar").Value Then
                    ' Selecting the row and pumping messages lets the grid repaint as the import
                    ' advances through a long loop.
                    DataGrid1.Rows(CantReg).Cells("CodBarras").Selected = True
                    Application.DoEvents()

                    CodBarras = DataGrid1.Rows(CantReg).Cells("CodBarras").Value.ToString()

                    dbDataTable2.Clear()
                    dbAdapter2.SelectCommand = New OleDb.OleDbCommand("Select * from Articulos where CodBarras=?", dbConnection2)
                    dbAdapter2.SelectCommand.Parameters.AddWithValue("@CodBarras", CodBarras)
                    dbAdapter2.Fill(dbDataTable2)

                    ' SinProveedor comes from the source row: no row or a Null CodProveedor means
                    ' the article is inserted with no provider. With no row at all, the Rows(0)
                    ' reads further down raise and the catch ends the run.
                    If dbDataTable2.Rows.Count = 0 Then
                        SinProveedor = True
                    ElseIf Not IsDBNull(dbDataTable2.Rows(0).Item("CodProveedor")) Then
                        CodProveedorOrigen = dbDataTable2.Rows(0).Item("CodProveedor")
                        SinProveedor = False
                    Else
                        SinProveedor = True
                    End If

                    ' Example: source CodProveedor 0 reaches BuscarProveedor, which sets
                    ' SinProveedor and returns 0. When the source has no provider 0,
                    ' CrearProveedor(0) then returns 0 and keeps SinProveedor True, so the insert
                    ' stores Null.
                    If Not SinProveedor And ImpProveedores.Checked Then
                        CodProveedor = BuscarProveedor(dbDataTable2.Rows(0).Item("CodProveedor"))
                        If CodProveedor <= 0 Then
                            CodProveedor = CrearProveedor(CodProveedorOrigen)
                        End If
                    End If

                    Application.DoEvents()

                    ' A source section code of 0 makes BuscarSeccion return 0 with NuevaSeccion
                    ' empty, so no section is created and the article is stored with CodSeccion 0.
                    CodSeccion = BuscarSeccion(dbDataTable2.Rows(0).Item("CodSeccion"))
                    If CodSeccion <= 0 And NuevaSeccion <> "" Then
                        CodSeccion = CrearSeccion(NuevaSeccion)
                    End If

                    ' Unlike the section, the remaining lookups call their Crear function on any
                    ' result of 0 or less, using whatever name the Buscar call left in the shared
                    ' field.
                    CodRubro = BuscarRubro(dbDataTable2.Rows(0).Item("CodRubro"))
                    If CodRubro <= 0 Then
                        CodRubro = CrearRubro(NuevoRubro)
                    End If

                    CodMarca = BuscarMarca(dbDataTable2.Rows(0).Item("CodMarca"))
                    If CodMarca <= 0 Then
                        CodMarca = CrearMarca(NuevaMarca)
                    End If

                    CodEnvase = BuscarEnvase(dbDataTable2.Rows(0).Item("CodEnvase"))
                    If CodEnvase <= 0 Then
                        CodEnvase = CrearEnvase(NuevoEnvase)
                    End If

                    CodUnidad = BuscarUnidad(dbDataTable2.Rows(0).Item("CodUnidad"))
                    If CodUnidad <= 0 Then
                        CodUnidad = CrearUnidad(NuevaUnidad)
                    End If

                    Descripcion = dbDataTable2.Rows(0).Item("Descripcion")

                    Application.DoEvents()

                    ' Twenty positional parameters, added in the same order as the INSERT column
                    ' list. Source values, DBNull included, pass through unchanged, while the code
                    ' columns take the translated shop codes as SmallInt.
                    Dim cmd As New OleDbCommand()
                    cmd.CommandType = CommandType.Text
                    With cmd
                        .Parameters.Add("@CodBarras", OleDbType.WChar).Value = CodBarras
                        .Parameters.Add("@CodSeccion", OleDbType.SmallInt).Value = CodSeccion
                        .Parameters.Add("@CodRubro", OleDbType.SmallInt).Value = CodRubro
                        .Parameters.Add("@CodMarca", OleDbType.SmallInt).Value = CodMarca
                        .Parameters.Add("@Descripcion", OleDbType.WChar).Value = Descripcion
                        .Parameters.Add("@CodUnidad", OleDbType.SmallInt).Value = CodUnidad
                        .Parameters.Add("@CodEnvase", OleDbType.SmallInt).Value = CodEnvase
                        .Parameters.Add("@Stock", OleDbType.[Single]).Value = dbDataTable2.Rows(0).Item("Stock")
                        .Parameters.Add("@StockMinimo", OleDbType.[Single]).Value = dbDataTable2.Rows(0).Item("StockMinimo")
                        .Parameters.Add("@StockPedido", OleDbType.[Single]).Value = dbDataTable2.Rows(0).Item("StockPedido")
                        .Parameters.Add("@FechaPedido", OleDbType.Date).Value = dbDataTable2.Rows(0).Item("FechaPedido")
                        .Parameters.Add("@Costo", OleDbType.Currency).Value = dbDataTable2.Rows(0).Item("Costo")
                        .Parameters.Add("@CantidadXUnidad", OleDbType.[Single]).Value = dbDataTable2.Rows(0).Item("CantidadXUnidad")
                        .Parameters.Add("@Utilidades", OleDbType.[Single]).Value = dbDataTable2.Rows(0).Item("Utilidades")
                        .Parameters.Add("@PrecioFactura", OleDbType.Currency).Value = dbDataTable2.Rows(0).Item("PrecioFactura")
                        .Parameters.Add("@IVA", OleDbType.[Single]).Value = dbDataTable2.Rows(0).Item("IVA")
                        ' The provider is Null when the source had none or provider import is off,
                        ' even if a provider code was found.
                        .Parameters.Add("@CodProveedor", OleDbType.SmallInt).Value = IIf(SinProveedor Or Not ImpProveedores.Checked, DBNull.Value, CodProveedor)
                        .Parameters.Add("@ArticuloActivo", OleDbType.Boolean).Value = dbDataTable2.Rows(0).Item("ArticuloActivo")
                        .Parameters.Add("@Imagen", OleDbType.Binary).Value = dbDataTable2.Rows(0).Item("Imagen")
                        .Parameters.Add("@Observaciones", OleDbType.WChar).Value = dbDataTable2.Rows(0).Item("Observaciones")
                        .CommandText = "INSERT INTO Articulos (CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, CodUnidad, CodEnvase, Stock, StockMinimo, StockPedido, FechaPedido, Costo, CantidadXUnidad, Utilidades, PrecioFactura, IVA, CodProveedor, ArticuloActivo, Imagen, Observaciones) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?);"
                        .Connection = dbConnection
                        .ExecuteNonQuery()
                    End With

                    Application.DoEvents()
                End If
            Next
            MsgBox("Articulos importados con Éxito")
            dbConnection.Close()

            ' Clients are copied in one Jet statement through the shared cmd field. SELECT * takes
            ' every source column, so both Clientes tables need the same column layout, and the
            ' connection is opened just for this statement.
            If ImpClientes.Checked Then
                Application.DoEvents()

                cmd.Connection = dbConnection
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "INSERT INTO [" & dbConnection.DataSource & ";Pwd=" & Contraseña & "].[Clientes] SELECT * FROM [" & dbConnection2.DataSource & ";Pwd=" & Contraseña & "].[Clientes] IN [Clientes] "
                dbConnection.Open()
                cmd.ExecuteNonQuery()
                dbConnection.Close()

                MsgBox("Clientes importados con Éxito")

            End If
            ' Reloading applies the barcode exclusion again, so the articles just imported leave
            ' the list.
            CargarGrilla()

            MOk()

        Catch ex As Exception

            MOk()
            dbConnection.Close()
            dbConnection2.Close()
            MsgBox(ex.Message)
            ' The second box shows a number used by only one catch in this form: 0 here and 1 to
            ' 12 in the Buscar and Crear functions, so it tells which routine failed.
            MsgBox("0")

        End Try
    End Sub

    ''' <summary>
    ''' dbAdapter2 and dbDataTable2 hold the one source article being imported; dbAdapter3 and
    ''' dbDataTable3 hold the source provider row read by CrearProveedor.
    ''' </summary>
    Dim dbAdapter2 As New OleDb.OleDbDataAdapter
    Dim dbDataSet2 As New DataSet
    Dim dbDataTable2 As New DataTable
    Dim dbAdapter3 As New OleDb.OleDbDataAdapter
    Dim dbDataSet3 As New DataSet
    Dim dbDataTable3 As New DataTable
    ''' <summary>
    ''' Shared by Button9, BuscarProveedor and CrearProveedor: True means the current article is
    ''' inserted with a Null provider.
    ''' </summary>
    Dim SinProveedor As Boolean = False

    ''' <summary>
    ''' Connection to the source file, pointed at it by Carga. Field initializers run in declaration
    ''' order, so it has to stay above the adapters that take it; declared below them, they would
    ''' receive Nothing.
    ''' </summary>
    Public dbConnection2 As New OleDb.OleDbConnection

    ''' <summary>
    ''' Adapters ending in 2 read whole source tables, so the Buscar functions can find a source
    ''' code's name with Rows.Find.
    ''' </summary>
    Dim SeccionesdbAdapter2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Secciones order by Codigo", dbConnection2)
    Dim SeccionesdbDataset2 As DataSet = New DataSet()
    Dim SeccionesdbDatatable2 As DataTable = New DataTable
    Dim SeccionesdbDataRow2 As DataRow

    Dim RubrosdbAdapter2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Rubros order by rubro", dbConnection2)
    Dim RubrosdbDataset2 As DataSet = New DataSet()
    Dim RubrosdbDatatable2 As DataTable = New DataTable
    Dim RubrosdbDataRow2 As DataRow

    Dim MarcasdbAdapter2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Marcas order by Marca", dbConnection2)
    Dim MarcasdbDataset2 As DataSet = New DataSet()
    Dim MarcasdbDatatable2 As DataTable = New DataTable
    Dim MarcasdbDataRow2 As DataRow

    Dim EnvasesdbAdapter2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Envases order by Envase", dbConnection2)
    Dim EnvasesdbDataset2 As DataSet = New DataSet()
    Dim EnvasesdbDatatable2 As DataTable = New DataTable
    Dim EnvasesdbDataRow2 As DataRow

    Dim DescripciondbAdapter2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select Descripcion from Articulos order by Descripcion", dbConnection2)
    Dim DescripciondbDataset2 As DataSet = New DataSet()
    Dim DescripciondbDatatable2 As DataTable = New DataTable
    Dim DescripciondbDataRow2 As DataRow

    Dim UnidadesdbAdapter2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Unidades order by Unidad", dbConnection2)
    Dim UnidadesdbDataset2 As DataSet = New DataSet()
    Dim UnidadesdbDatatable2 As DataTable = New DataTable
    Dim UnidadesdbDataRow2 As DataRow

    Dim ProveedoresdbAdapter2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Proveedores order by Codigo", dbConnection2)
    Dim ProveedoresdbDataset2 As DataSet = New DataSet()
    Dim ProveedoresdbDatatable2 As DataTable = New DataTable
    Dim ProveedoresdbDataRow2 As DataRow

    ''' <summary>
    ''' Adapters ending in 1 work on the shop database. The Buscar and Crear functions replace their
    ''' SelectCommand with a dbConnection query before every fill, ProveedoresdbAdapter1 included,
    ''' although it is created on dbConnection2.
    ''' </summary>
    Dim SeccionesdbAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection)
    Dim SeccionesdbDataset1 As DataSet = New DataSet()
    Dim SeccionesdbDatatable1 As DataTable = New DataTable
    Dim SeccionesdbDataRow1 As DataRow

    Dim RubrosdbAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select  distinct Rubro from Rubros order by rubro", dbConnection)
    Dim RubrosdbDataset1 As DataSet = New DataSet()
    Dim RubrosdbDatatable1 As DataTable = New DataTable
    Dim RubrosdbDataRow1 As DataRow

    Dim MarcasdbAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Marcas order by Marca", dbConnection)
    Dim MarcasdbDataset1 As DataSet = New DataSet()
    Dim MarcasdbDatatable1 As DataTable = New DataTable
    Dim MarcasdbDataRow1 As DataRow

    Dim EnvasesdbAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Envases order by Envase", dbConnection)
    Dim EnvasesdbDataset1 As DataSet = New DataSet()
    Dim EnvasesdbDatatable1 As DataTable = New DataTable
    Dim EnvasesdbDataRow1 As DataRow

    Dim DescripciondbAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", dbConnection)
    Dim DescripciondbDataset1 As DataSet = New DataSet()
    Dim DescripciondbDatatable1 As DataTable = New DataTable
    Dim DescripciondbDataRow1 As DataRow

    Dim UnidadesdbAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Unidades order by Unidad", dbConnection)
    Dim UnidadesdbDataset1 As DataSet = New DataSet()
    Dim UnidadesdbDatatable1 As DataTable = New DataTable
    Dim UnidadesdbDataRow1 As DataRow

    Dim ProveedoresdbAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Proveedores order by Codigo", dbConnection2)
    Dim ProveedoresdbDataset1 As DataSet = New DataSet()
    Dim ProveedoresdbDatatable1 As DataTable = New DataTable
    Dim ProveedoresdbDataRow1 As DataRow

    ''' <summary>
    ''' Adapters without a suffix read the source file. They fill the filter combos in Carga and,
    ''' for SelSecciones, the section lookup in CargaCodSecciones.
    ''' </summary>
    Dim RubrosdbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select distinct Rubro from Rubros order by Rubro", dbConnection2)
    Dim RubrosdbDataset As DataSet = New DataSet()
    Dim RubrosdbDatatable As DataTable = New DataTable
    Dim RubrosdbDataRow As DataRow

    Dim MarcasdbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Marcas order by Marca", dbConnection2)
    Dim MarcasdbDataset As DataSet = New DataSet()
    Dim MarcasdbDatatable As DataTable = New DataTable
    Dim MarcasdbDataRow As DataRow

    Dim EnvasesdbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Envases order by Envase", dbConnection2)
    Dim EnvasesdbDataset As DataSet = New DataSet()
    Dim EnvasesdbDatatable As DataTable = New DataTable
    Dim EnvasesdbDataRow As DataRow

    Dim DescripciondbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select distinct Descripcion from Articulos order by Descripcion", dbConnection2)
    Dim DescripciondbDataset As DataSet = New DataSet()
    Dim DescripciondbDatatable As DataTable = New DataTable
    Dim DescripciondbDataRow As DataRow

    Dim SeccionesdbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection2)
    Dim SeccionesdbDataset As DataSet = New DataSet()
    Dim SeccionesdbDatatable As DataTable = New DataTable
    Dim SeccionesdbDataRow As DataRow

    Dim SelSeccionesdbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Secciones order by Seccion", dbConnection2)
    Dim SelSeccionesdbDataset As DataSet = New DataSet()
    Dim SelSeccionesdbDatatable As DataTable = New DataTable
    Dim SelSeccionesdbDataRow As DataRow

    Dim ProveedoresdbAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("Select * from Proveedores order by Codigo", dbConnection2)
    Dim ProveedoresdbDataset As DataSet = New DataSet()
    Dim ProveedoresdbDatatable As DataTable = New DataTable
    Dim ProveedoresdbDataRow As DataRow

    ''' <summary>
    ''' Names passed from each Buscar function to the matching Crear function. Only BuscarSeccion
    ''' clears its name first. The others keep the previous article's name when the source code is
    ''' 0, is not found or has a Null name.
    ''' </summary>
    Dim NuevaSeccion As String = "", NuevoRubro As String = "", NuevaMarca As String = "", NuevoEnvase As String = "", NuevaUnidad As String = "", NuevoProveedor As String = ""

    ''' <summary>
    ''' Translates a source section code into the shop's code for the same name, or 0. The whole
    ''' source Secciones table is reloaded on each call and keyed on Codigo so Rows.Find can fetch
    ''' the row. Its second column is taken as the name, and the shop table is then searched for
    ''' that exact name. A code of 0 or less skips both reads and returns 0, the function's default
    ''' value; an exception shows messages and returns 0.
    ''' </summary>
    Public Function BuscarSeccion(ByVal CodSeccion As Integer) As Integer

        Try

            CambiarCursor()
            NuevaSeccion = ""

            If CodSeccion > 0 Then
                SeccionesdbDatatable2.Clear()
                Application.DoEvents()
                SeccionesdbAdapter2.Fill(SeccionesdbDatatable2)
                Application.DoEvents()

                Dim pkeySecciones2(1) As DataColumn
                pkeySecciones2(0) = SeccionesdbDatatable2.Columns("Codigo")
                SeccionesdbDatatable2.PrimaryKey = pkeySecciones2
                With SeccionesdbDatatable2.Rows
                    SeccionesdbDataRow2 = .Find(CodSeccion)
                End With

                If Not IsNothing(SeccionesdbDataRow2) Then
                    With SeccionesdbDataRow2
                        If Not IsDBNull(.Item(1)) Then
                            NuevaSeccion = .Item(1)
                        End If
                    End With
                End If

                SeccionesdbDatatable1.Clear()
                Application.DoEvents()
                SeccionesdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Secciones WHERE Seccion=?", dbConnection)
                SeccionesdbAdapter1.SelectCommand.Parameters.AddWithValue("@Seccion", NuevaSeccion)
                SeccionesdbAdapter1.Fill(SeccionesdbDatatable1)
                Application.DoEvents()

                If SeccionesdbDatatable1.Rows.Count > 0 Then
                    Return SeccionesdbDatatable1.Rows(0).Item("Codigo")
                Else
                    Return 0S

                End If

            Else
                MOk()

            End If

        Catch ex As Exception

            MOk()
            MsgBox(Err.Description)
            MsgBox("1")
            Return 0S

        End Try

    End Function

    ''' <summary>
    ''' Inserts a section under the next free code, which is the first column of the last row
    ''' ordered by Codigo, plus one: codes 1, 2 and 7 give 8, and an empty table gives 1.
    ''' dbConnection must already be open for ExecuteNonQuery, as Button9 ensures; on failure the
    ''' function closes it and returns 0.
    ''' </summary>
    Public Function CrearSeccion(ByVal Valor As String) As Integer
        Try

            CambiarCursor()

            SeccionesdbDatatable1.Clear()
            SeccionesdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Secciones order by Codigo", dbConnection)
            SeccionesdbAdapter1.Fill(SeccionesdbDatatable1)
            Application.DoEvents()

            Dim NuevoCodigo As Long
            If SeccionesdbDatatable1.Rows.Count = 0 Then
                NuevoCodigo = 1

            Else
                SeccionesdbDataRow1 = SeccionesdbDatatable1.Rows(SeccionesdbDatatable1.Rows.Count - 1)
                With SeccionesdbDataRow1
                    NuevoCodigo = .Item(0)
                End With
                NuevoCodigo = (NuevoCodigo + 1)
            End If

            Dim cmd As New OleDbCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO Secciones (Codigo, Seccion, Observaciones) VALUES (?, ?, ?)"
            With cmd
                .Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(NuevoCodigo)
                ' The name is sent as text of at most 30 characters, and Observaciones as an empty
                ' string.
                .Parameters.Add("@XXX", OleDbType.WChar, 30).Value = Valor
                .Parameters.Add("@Obs", OleDbType.WChar, 20).Value = ""
                .Connection = dbConnection
                .ExecuteNonQuery()
            End With

            Application.DoEvents()

            MOk()
            Return NuevoCodigo

        Catch ex As Exception
            dbConnection.Close()

            MOk()
            MsgBox(ex.Message)
            MsgBox("2")

            Return 0S

        End Try

    End Function

    ''' <summary>
    ''' Shared command used by Button9 to copy clients; each Crear function declares a local cmd of
    ''' its own.
    ''' </summary>
    Dim cmd As New OleDb.OleDbCommand

    ''' <summary>
    ''' Same translation as BuscarSeccion, for Rubros, except that NuevoRubro is not cleared first,
    ''' so a miss leaves the earlier name in place for CrearRubro.
    ''' </summary>
    Public Function BuscarRubro(ByVal CodValor As Integer) As Integer

        Try
            CambiarCursor()

            If CodValor > 0 Then
                RubrosdbDatatable2.Clear()
                Application.DoEvents()
                RubrosdbAdapter2.Fill(RubrosdbDatatable2)
                Application.DoEvents()

                Dim pkeyRubros2(1) As DataColumn
                pkeyRubros2(0) = RubrosdbDatatable2.Columns("Codigo")
                RubrosdbDatatable2.PrimaryKey = pkeyRubros2
                With RubrosdbDatatable2.Rows
                    RubrosdbDataRow2 = .Find(CodValor)
                End With

                If Not IsNothing(RubrosdbDataRow2) Then
                    With RubrosdbDataRow2
                        If Not IsDBNull(.Item(1)) Then
                            NuevoRubro = .Item(1)
                        End If
                    End With
                End If

                RubrosdbDatatable1.Clear()
                Application.DoEvents()
                RubrosdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Rubros WHERE Rubro=?", dbConnection)
                RubrosdbAdapter1.SelectCommand.Parameters.AddWithValue("@Rubro", NuevoRubro)
                RubrosdbAdapter1.Fill(RubrosdbDatatable1)
                Application.DoEvents()

                If RubrosdbDatatable1.Rows.Count > 0 Then
                    Return RubrosdbDatatable1.Rows(0).Item("Codigo")
                Else
                    Return 0S

                End If
            Else
                MOk()

            End If

        Catch ex As Exception
            MOk()
            MsgBox(Err.Description)
            MsgBox("3")
            Return 0S


        End Try

    End Function

    ''' <summary>
    ''' Same numbering and insert as CrearSeccion, on Rubros; unlike CrearSeccion, success here does
    ''' not call MOk.
    ''' </summary>
    Public Function CrearRubro(ByVal Valor As String) As Integer
        Try

            CambiarCursor()

            RubrosdbDatatable1.Clear()
            RubrosdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Rubros order by Codigo", dbConnection)
            RubrosdbAdapter1.Fill(RubrosdbDatatable1)
            Application.DoEvents()

            Dim NuevoCodigo As Long
            If RubrosdbDatatable1.Rows.Count = 0 Then
                NuevoCodigo = 1

            Else
                RubrosdbDataRow1 = RubrosdbDatatable1.Rows(RubrosdbDatatable1.Rows.Count - 1)
                With RubrosdbDataRow1
                    NuevoCodigo = .Item(0)
                End With
                NuevoCodigo = (NuevoCodigo + 1)
            End If

            Dim cmd As New OleDbCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO Rubros (Codigo, Rubro, Observaciones) VALUES (?, ?, ?)"
            With cmd
                .Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(NuevoCodigo)
                .Parameters.Add("@XXX", OleDbType.WChar, 30).Value = Valor
                .Parameters.Add("@Obs", OleDbType.WChar, 20).Value = ""
                .Connection = dbConnection
                .ExecuteNonQuery()
            End With
            Application.DoEvents()

            Return NuevoCodigo

        Catch ex As Exception
            dbConnection.Close()
            MOk()
            MsgBox(ex.Message)
            MsgBox("4")

            Return 0S
        End Try

    End Function

    ''' <summary>
    ''' Translates a source brand code into the shop code for the same Marca name, or 0; a missing
    ''' or Null-named source row keeps NuevaMarca from the previous call.
    ''' </summary>
    Public Function BuscarMarca(ByVal CodValor As Integer) As Integer
        Try

            CambiarCursor()
            If CodValor > 0 Then
                MarcasdbDatatable2.Clear()
                Application.DoEvents()
                MarcasdbAdapter2.Fill(MarcasdbDatatable2)
                Application.DoEvents()

                Dim pkeyMarcas2(1) As DataColumn
                pkeyMarcas2(0) = MarcasdbDatatable2.Columns("Codigo")
                MarcasdbDatatable2.PrimaryKey = pkeyMarcas2
                With MarcasdbDatatable2.Rows
                    MarcasdbDataRow2 = .Find(CodValor)
                End With

                If Not IsNothing(MarcasdbDataRow2) Then
                    With MarcasdbDataRow2
                        If Not IsDBNull(.Item(1)) Then
                            NuevaMarca = .Item(1)
                        End If
                    End With
                End If

                MarcasdbDatatable1.Clear()
                Application.DoEvents()
                MarcasdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Marcas WHERE Marca=?", dbConnection)
                MarcasdbAdapter1.SelectCommand.Parameters.AddWithValue("@Marca", NuevaMarca)
                MarcasdbAdapter1.Fill(MarcasdbDatatable1)
                Application.DoEvents()

                If MarcasdbDatatable1.Rows.Count > 0 Then
                    Return MarcasdbDatatable1.Rows(0).Item("Codigo")
                Else
                    Return 0S

                End If
            Else

                MOk()

            End If

        Catch ex As Exception
            MOk()
            MsgBox(Err.Description)
            MsgBox("5")

            Return 0S

        End Try

    End Function

    ''' <summary>
    ''' The next code is the highest Codigo in the shop's Marcas plus one, or 1 for an empty table;
    ''' the name goes in as text of at most 30 characters.
    ''' </summary>
    Public Function CrearMarca(ByVal Valor As String) As Integer
        Try

            CambiarCursor()

            MarcasdbDatatable1.Clear()
            MarcasdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Marcas order by Codigo", dbConnection)
            MarcasdbAdapter1.Fill(MarcasdbDatatable1)
            Application.DoEvents()

            Dim NuevoCodigo As Long
            If MarcasdbDatatable1.Rows.Count = 0 Then
                NuevoCodigo = 1

            Else
                MarcasdbDataRow1 = MarcasdbDatatable1.Rows(MarcasdbDatatable1.Rows.Count - 1)
                With MarcasdbDataRow1
                    NuevoCodigo = .Item(0)
                End With
                NuevoCodigo = (NuevoCodigo + 1)
            End If

            Dim cmd As New OleDbCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO Marcas (Codigo, Marca, Observaciones) VALUES (?, ?, ?)"
            With cmd
                .Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(NuevoCodigo)
                .Parameters.Add("@XXX", OleDbType.WChar, 30).Value = Valor
                .Parameters.Add("@Obs", OleDbType.WChar, 20).Value = ""
                .Connection = dbConnection
                .ExecuteNonQuery()
            End With
            Application.DoEvents()

            Return NuevoCodigo

        Catch ex As Exception
            dbConnection.Close()
            MOk()
            MsgBox(ex.Message)
            MsgBox("6")

            Return 0S
        End Try

    End Function

    ''' <summary>
    ''' Translation for units, keyed on the Unidad name; a code of 0 or less returns 0 and leaves
    ''' NuevaUnidad untouched for CrearUnidad.
    ''' </summary>
    Public Function BuscarUnidad(ByVal CodValor As Integer) As Integer
        Try

            CambiarCursor()
            If CodValor > 0 Then
                UnidadesdbDatatable2.Clear()
                Application.DoEvents()
                UnidadesdbAdapter2.Fill(UnidadesdbDatatable2)
                Application.DoEvents()

                Dim pkeyUnidades2(1) As DataColumn
                pkeyUnidades2(0) = UnidadesdbDatatable2.Columns("Codigo")
                UnidadesdbDatatable2.PrimaryKey = pkeyUnidades2
                With UnidadesdbDatatable2.Rows
                    UnidadesdbDataRow2 = .Find(CodValor)
                End With

                If Not IsNothing(UnidadesdbDataRow2) Then
                    With UnidadesdbDataRow2
                        If Not IsDBNull(.Item(1)) Then
                            NuevaUnidad = .Item(1)
                        End If
                    End With
                End If

                UnidadesdbDatatable1.Clear()
                Application.DoEvents()
                UnidadesdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Unidades WHERE Unidad=?", dbConnection)
                UnidadesdbAdapter1.SelectCommand.Parameters.AddWithValue("@Unidad", NuevaUnidad)
                UnidadesdbAdapter1.Fill(UnidadesdbDatatable1)
                Application.DoEvents()

                If UnidadesdbDatatable1.Rows.Count > 0 Then
                    Return UnidadesdbDatatable1.Rows(0).Item("Codigo")
                Else
                    Return 0S

                End If
            Else
                MOk()

            End If

        Catch ex As Exception
            MOk()
            MsgBox(Err.Description)
            MsgBox("7")

            Return 0S

        End Try

    End Function

    ''' <summary>
    ''' Numbering works as in the other Crear functions. It relies on dbConnection being open, and
    ''' if the insert fails it closes the connection and returns 0.
    ''' </summary>
    Public Function CrearUnidad(ByVal Valor As String) As Integer
        Try

            CambiarCursor()

            UnidadesdbDatatable1.Clear()
            UnidadesdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Unidades order by Codigo", dbConnection)
            UnidadesdbAdapter1.Fill(UnidadesdbDatatable1)
            Application.DoEvents()

            Dim NuevoCodigo As Long
            If UnidadesdbDatatable1.Rows.Count = 0 Then
                NuevoCodigo = 1

            Else
                UnidadesdbDataRow1 = UnidadesdbDatatable1.Rows(UnidadesdbDatatable1.Rows.Count - 1)
                With UnidadesdbDataRow1
                    NuevoCodigo = .Item(0)
                End With
                NuevoCodigo = (NuevoCodigo + 1)
            End If

            Dim cmd As New OleDbCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO Unidades (Codigo, Unidad, Observaciones) VALUES (?, ?, ?)"
            With cmd
                .Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(NuevoCodigo)
                .Parameters.Add("@XXX", OleDbType.WChar, 30).Value = Valor
                .Parameters.Add("@Obs", OleDbType.WChar, 20).Value = ""
                .Connection = dbConnection
                .ExecuteNonQuery()
            End With
            Application.DoEvents()

            Return NuevoCodigo

        Catch ex As Exception
            dbConnection.Close()
            MOk()
            MsgBox(ex.Message)
            MsgBox("8")

            Return 0S
        End Try

    End Function

    ''' <summary>
    ''' Translation for containers by Envase name, returning the Codigo of the first shop row with
    ''' that name.
    ''' </summary>
    Public Function BuscarEnvase(ByVal CodValor As Integer) As Integer
        Try

            CambiarCursor()

            If CodValor > 0 Then
                EnvasesdbDatatable2.Clear()
                EnvasesdbAdapter2.Fill(EnvasesdbDatatable2)
                Application.DoEvents()

                Dim pkeyEnvases2(1) As DataColumn
                pkeyEnvases2(0) = EnvasesdbDatatable2.Columns("Codigo")
                EnvasesdbDatatable2.PrimaryKey = pkeyEnvases2
                With EnvasesdbDatatable2.Rows
                    EnvasesdbDataRow2 = .Find(CodValor)
                End With

                If Not IsNothing(EnvasesdbDataRow2) Then
                    With EnvasesdbDataRow2
                        If Not IsDBNull(.Item(1)) Then
                            NuevoEnvase = .Item(1)
                        End If
                    End With
                End If

                EnvasesdbDatatable1.Clear()
                Application.DoEvents()
                EnvasesdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Envases WHERE Envase=?", dbConnection)
                EnvasesdbAdapter1.SelectCommand.Parameters.AddWithValue("@Envase", NuevoEnvase)
                EnvasesdbAdapter1.Fill(EnvasesdbDatatable1)
                Application.DoEvents()

                If EnvasesdbDatatable1.Rows.Count > 0 Then
                    Return EnvasesdbDatatable1.Rows(0).Item("Codigo")
                Else
                    Return 0S

                End If
            Else
                MOk()

            End If

        Catch ex As Exception
            MOk()
            MsgBox(Err.Description)
            MsgBox("9")

            Return 0S

        End Try

    End Function

    ''' <summary>
    ''' Example: a shop Envases table with codes 3 and 5 gets the new container under code 6.
    ''' </summary>
    Public Function CrearEnvase(ByVal Valor As String) As Integer
        Try

            CambiarCursor()

            EnvasesdbDatatable1.Clear()
            EnvasesdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Envases order by Codigo", dbConnection)
            EnvasesdbAdapter1.Fill(EnvasesdbDatatable1)
            Application.DoEvents()

            Dim NuevoCodigo As Long
            If EnvasesdbDatatable1.Rows.Count = 0 Then
                NuevoCodigo = 1

            Else
                EnvasesdbDataRow1 = EnvasesdbDatatable1.Rows(EnvasesdbDatatable1.Rows.Count - 1)
                With EnvasesdbDataRow1
                    NuevoCodigo = .Item(0)
                End With
                NuevoCodigo = (NuevoCodigo + 1)
            End If

            Dim cmd As New OleDbCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "INSERT INTO Envases (Codigo, Envase, Observaciones) VALUES (?, ?, ?)"
            With cmd
                .Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(NuevoCodigo)
                .Parameters.Add("@XXX", OleDbType.WChar, 30).Value = Valor
                .Parameters.Add("@Obs", OleDbType.WChar, 20).Value = ""
                .Connection = dbConnection
                .ExecuteNonQuery()
            End With
            Application.DoEvents()

            Return NuevoCodigo

        Catch ex As Exception
            dbConnection.Close()
            MOk()
            MsgBox(ex.Message)
            MsgBox("10")
            Return 0S
        End Try

    End Function

    ''' <summary>
    ''' Sets the window caption and the heading control to the same text.
    ''' </summary>
    Private Sub ImportarArticulos_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Text = "Importar Tablas de la Nube o Local"
        JrBtnNet1.Texto = "Importar Tablas de la Nube o Local"
    End Sub

    ''' <summary>
    ''' Translates a source provider code by Denominacion, the second source column. Unlike the
    ''' other Buscar functions, a code of 0 or less also sets SinProveedor. NuevoProveedor is never
    ''' cleared, so a miss reuses the previous name.
    ''' </summary>
    Public Function BuscarProveedor(ByVal CodValor As Integer) As Integer

        Try

            CambiarCursor()
            If CodValor > 0 Then
                ProveedoresdbDatatable2.Clear()
                ProveedoresdbAdapter2.Fill(ProveedoresdbDatatable2)
                Application.DoEvents()

                Dim pkeyProveedores2(1) As DataColumn
                pkeyProveedores2(0) = ProveedoresdbDatatable2.Columns("Codigo")
                ProveedoresdbDatatable2.PrimaryKey = pkeyProveedores2
                With ProveedoresdbDatatable2.Rows
                    ProveedoresdbDataRow2 = .Find(CodValor)
                End With

                If Not IsNothing(ProveedoresdbDataRow2) Then
                    With ProveedoresdbDataRow2
                        If Not IsDBNull(.Item(1)) Then
                            NuevoProveedor = .Item(1)
                        End If
                    End With
                End If

                ProveedoresdbDatatable1.Clear()
                Application.DoEvents()
                ProveedoresdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Proveedores WHERE Denominacion=?", dbConnection)
                ProveedoresdbAdapter1.SelectCommand.Parameters.AddWithValue("@Denominacion", NuevoProveedor)
                ProveedoresdbAdapter1.Fill(ProveedoresdbDatatable1)
                Application.DoEvents()

                If ProveedoresdbDatatable1.Rows.Count > 0 Then
                    Return ProveedoresdbDatatable1.Rows(0).Item("Codigo")
                Else
                    Return 0S

                End If
            Else
                SinProveedor = True
                MOk()

            End If

        Catch ex As Exception
            MOk()
            MsgBox(Err.Description)
            MsgBox("11")

            Return 0S

        End Try

    End Function

    ''' <summary>
    ''' Copies the source provider with code valor into the shop database under a new code and
    ''' returns that code. Assigning 0 to CrearProveedor makes 0 the result on every path that ends
    ''' without Return, and those paths also set SinProveedor, so Button9 stores a Null provider. A
    ''' provider with a Null or empty Denominacion is not copied.
    ''' </summary>
    Public Function CrearProveedor(ByVal valor As Integer) As Integer

        Try
            CrearProveedor = 0
            CambiarCursor()

            dbDataTable3.Clear()
            ' valor is an Integer, so inlining it in the SQL gives a plain number, as in "where
            ' Codigo=7".
            dbAdapter3.SelectCommand = New OleDb.OleDbCommand("Select * from Proveedores where Codigo=" & valor & "", dbConnection2)
            dbAdapter3.Fill(dbDataTable3)

            If dbDataTable3.Rows.Count > 0 Then
                If Not IsDBNull(dbDataTable3.Rows(0).Item("Denominacion")) AndAlso Not dbDataTable3.Rows(0).Item("Denominacion") = "" Then

                    ProveedoresdbDatatable1.Clear()
                    ProveedoresdbAdapter1.SelectCommand = New OleDb.OleDbCommand("SELECT * FROM Proveedores order by Codigo", dbConnection)
                    ProveedoresdbAdapter1.Fill(ProveedoresdbDatatable1)
                    Application.DoEvents()

                    Dim NuevoCodigo As Long
                    If ProveedoresdbDatatable1.Rows.Count = 0 Then
                        NuevoCodigo = 1

                    Else
                        ProveedoresdbDataRow1 = ProveedoresdbDatatable1.Rows(ProveedoresdbDatatable1.Rows.Count - 1)
                        With ProveedoresdbDataRow1
                            NuevoCodigo = .Item(0)
                        End With
                        NuevoCodigo = (NuevoCodigo + 1)
                    End If

                    SinProveedor = False

                    Dim cmd As New OleDbCommand()
                    cmd.CommandType = CommandType.Text

                    ' Twelve positional parameters in column-list order; all but Codigo come
                    ' unchanged from the source row.
                    cmd.CommandText = "INSERT INTO Proveedores (Codigo, Denominacion, NombreContacto, Domicilio, Localidad, Provincia, Telefono, CondIVA, NroDeCUIT, CodRubroProvisto, Email, Observaciones) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                    With cmd
                        .Parameters.Add("@Codigo", OleDbType.SmallInt).Value = Val(NuevoCodigo)
                        .Parameters.Add("@Denominacion", OleDbType.WChar).Value = dbDataTable3.Rows(0).Item("Denominacion")
                        .Parameters.Add("@NombreContacto", OleDbType.WChar).Value = dbDataTable3.Rows(0).Item("NombreContacto")
                        .Parameters.Add("@Domicilio", OleDbType.WChar).Value = dbDataTable3.Rows(0).Item("Domicilio")
                        .Parameters.Add("@Localidad", OleDbType.WChar).Value = dbDataTable3.Rows(0).Item("Localidad")
                        .Parameters.Add("@Provincia", OleDbType.WChar).Value = dbDataTable3.Rows(0).Item("Provincia")
                        .Parameters.Add("@Telefono", OleDbType.WChar).Value = dbDataTable3.Rows(0).Item("Telefono")
                        .Parameters.Add("@CondIVA", OleDbType.SmallInt).Value = dbDataTable3.Rows(0).Item("CondIVA")
                        .Parameters.Add("@NroDeCuit", OleDbType.WChar).Value = dbDataTable3.Rows(0).Item("NroDeCuit")
                        .Parameters.Add("@CodRubroProvisto", OleDbType.SmallInt).Value = dbDataTable3.Rows(0).Item("CodRubroProvisto")
                        .Parameters.Add("@Email", OleDbType.WChar).Value = dbDataTable3.Rows(0).Item("Email")
                        .Parameters.Add("@Observaciones", OleDbType.WChar).Value = dbDataTable3.Rows(0).Item("Observaciones")

                        .Connection = dbConnection
                        .ExecuteNonQuery()
                    End With

                    Application.DoEvents()
                    Return NuevoCodigo

                Else
                    SinProveedor = True

                End If
            Else
                SinProveedor = True

            End If
            MOk()

        Catch ex As Exception
            dbConnection.Close()

            MOk()
            MsgBox(ex.Message)
            MsgBox("12")

            Return 0S

        End Try

    End Function

    ''' <summary>
    ''' Before CofigGrid has built the Proveedor column, the lookup raises and the empty catch
    ''' absorbs it. With no rows nothing changes, and CofigGrid applies the checkbox state the next
    ''' time it builds the column.
    ''' </summary>
    Private Sub ImpProveedores_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ImpProveedores.CheckedChanged
        Try
            If DataGrid1.Rows.Count > 0 Then
                If ImpProveedores.Checked Then
                    DataGrid1.Columns("Proveedor").Visible = True
                Else
                    DataGrid1.Columns("Proveedor").Visible = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
