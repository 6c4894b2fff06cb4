' Shows a grid with purchases, sales, their difference, stock and minimum stock for each product,
' and lets the user find a row by typing in a search box. On load the form fills the lookup combo
' boxes from their adapters, builds the grid columns in ConfigGrid and reads the till's printer
' settings in Cargaropciones. It then calls Limpiar and CargarGrilla, in that order. The search
' box turns its words into a Like pattern and scans the rows from the top, selecting the first
' match. RegistroActual and Totalregistros are shared with the cell-enter handler and drive the
' record counter in JrBtnNet17, while F1 and F2 toggle the two search options, Escape resets the
' search and F12 closes the form.
Imports System.Data.Sql
Imports System.Data.SqlClient

Partial Public Class BalanceDeStock
    Inherits System.Windows.Forms.Form

    Friend WithEvents CompraVenta As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Hora2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Hora1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Fecha2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Fecha1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ExportarAExcel As System.Windows.Forms.Button
    Friend WithEvents OmitirCotizacion As System.Windows.Forms.CheckBox
    Friend WithEvents stockmin As System.Windows.Forms.CheckBox
    Friend WithEvents stock As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The key codes are Keys values: 123 is F12, 27 is Escape, 112 is F1 and 113 is F2.
    ''' </summary>
    Private Sub BalanceDeStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim KeyCode As Short = CShort(e.KeyCode)
        Dim Shift As Short = CShort(e.KeyData \ &H10000)

        ' From here a failing statement is skipped and the next one runs, so selecting Rows(0) on
        ' an empty grid does not stop the handler.
        On Error Resume Next

        If KeyCode = 123 Then
            Me.Close()
        End If

        ' Escape empties the search box and restores the system highlight colour, undoing the red
        ' set on Enter in Text1_KeyPress. It selects the first cell through the grid and then
        ' hands focus back to the search box.
        If KeyCode = 27 Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

        ' F1 flips CheckBox1, which decides whether the search pattern gets a leading asterisk,
        ' that is, whether the first word may appear anywhere rather than only at the start. The
        ' search is then reset as with Escape.
        If KeyCode = 112 Then
            If CheckBox1.Checked = True Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

        ' F2 flips CheckBox2, which switches the search between the Descripcion and CodBarras
        ' columns.
        If KeyCode = 113 Then
            If CheckBox2.Checked = True Then
                CheckBox2.Checked = False
            Else
                CheckBox2.Checked = True
            End If
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            DataGrid1.Rows(0).Cells(0).Selected = True
            Text1.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Each lookup combo follows the same steps. FillSchema loads the table's schema into its
    ''' dataset, Fill loads the rows into the bound DataTable, and the combo shows the named column
    ''' with suggest-append completion from its own items. Text is cleared so that nothing appears
    ''' chosen.
    ''' </summary>
    Private Sub BalanceDeStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.RubrosdbAdapter.FillSchema(Me.RubrosdbDataset, System.Data.SchemaType.Source, "Rubros")
        Me.RubrosdbAdapter.Fill(Me.RubrosdbDatatable)
        Rubro.DataSource = RubrosdbDatatable
        Rubro.DisplayMember = "Rubro"
        Rubro.AutoCompleteSource = AutoCompleteSource.ListItems
        Rubro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Rubro.Text = ""

        Me.MarcasdbAdapter.FillSchema(Me.MarcasdbDataset, System.Data.SchemaType.Source, "Marcas")
        Me.MarcasdbAdapter.Fill(Me.MarcasdbDatatable)
        Marca.DataSource = MarcasdbDatatable
        Marca.DisplayMember = "Marca"
        Marca.AutoCompleteSource = AutoCompleteSource.ListItems
        Marca.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Marca.Text = ""

        Me.EnvasesdbAdapter.FillSchema(Me.EnvasesdbDataset, System.Data.SchemaType.Source, "Envases")
        Me.EnvasesdbAdapter.Fill(Me.EnvasesdbDatatable)
        Envase.DataSource = EnvasesdbDatatable
        Envase.DisplayMember = "Envase"
        Envase.AutoCompleteSource = AutoCompleteSource.ListItems
        Envase.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Envase.Text = ""

        Me.DescripciondbAdapter.FillSchema(Me.DescripciondbDataset, System.Data.SchemaType.Source, "Descripcion")
        Me.DescripciondbAdapter.Fill(Me.DescripciondbDatatable)
        Descripcion.DataSource = DescripciondbDatatable
        Descripcion.DisplayMember = "Descripcion"
        Descripcion.AutoCompleteSource = AutoCompleteSource.ListItems
        Descripcion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Descripcion.Text = ""

        Me.SeccionesdbAdapter.FillSchema(Me.SeccionesdbDataset, System.Data.SchemaType.Source, "Secciones")
        Me.SeccionesdbAdapter.Fill(Me.SeccionesdbDatatable)
        Seccion.DataSource = SeccionesdbDatatable
        Seccion.DisplayMember = "Seccion"
        Seccion.AutoCompleteSource = AutoCompleteSource.ListItems
        Seccion.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Seccion.Text = ""

        ' Cajas lists NroCaja from the same ConfiguracionCaja table that Cargaropciones clears and
        ' refills right after.
        Me.ConfiguracionCajadbAdapter.FillSchema(Me.ConfiguracionCajadbDataset, System.Data.SchemaType.Source, "ConfiguracionCaja")
        Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
        Cajas.DataSource = ConfiguracionCajadbDataTable
        Cajas.DisplayMember = "NroCaja"
        Cajas.AutoCompleteSource = AutoCompleteSource.ListItems
        Cajas.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Cajas.Text = ""


        Me.TPagosdbAdapter.FillSchema(Me.TPagosdbDataset, System.Data.SchemaType.Source, "TiposDePagos")
        Me.TPagosdbAdapter.Fill(Me.TPagosdbDatatable)
        TipoPago.DataSource = TPagosdbDatatable
        TipoPago.DisplayMember = "TiposDePago"
        TipoPago.AutoCompleteSource = AutoCompleteSource.ListItems
        TipoPago.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        TipoPago.Text = ""


        ' The grid columns are built before any data is loaded so that they bind by
        ' DataPropertyName, and CargarGrilla runs last, after Limpiar.
        dbDataTable.Clear()
        ConfigGrid()
        Cargaropciones()
        Limpiar()
        CargarGrilla()


    End Sub

    ''' <summary>
    ''' Finds the ConfiguracionCaja row whose key equals NroCaja and copies its printer settings
    ''' into shared variables. It then fills ComboDoc according to Impresora and derives
    ''' TipoDocImpreso from ComboDoc.
    ''' </summary>
    Sub Cargaropciones()

        Try


            ' The table was already filled during Load, so it is cleared first to avoid Fill
            ' adding the rows on top of the old ones.
            Me.ConfiguracionCajadbDataTable.Clear()
            Me.ConfiguracionCajadbAdapter.FillSchema(Me.ConfiguracionCajadbDataset, System.Data.SchemaType.Source, "ConfiguracionCaja")
            Me.ConfiguracionCajadbAdapter.Fill(Me.ConfiguracionCajadbDataTable)
            ' With an empty table, every printer setting keeps whatever value it already had.
            If ConfiguracionCajadbDataTable.Rows.Count = 0 Then
            Else


                ' Rows.Find needs a primary key, here NroCaja. Find returns Nothing when no row
                ' matches, and the settings are then left unchanged.
                Dim myPrimaryKey(1) As DataColumn
                myPrimaryKey(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = myPrimaryKey
                With ConfiguracionCajadbDataTable.Rows

                    ConfiguracionCajadbDataRow = .Find(NroCaja)
                End With


                If IsNothing(ConfiguracionCajadbDataRow) = False Then
                    ' A DBNull column falls back to 0, except NomDocImpreso, which falls back to
                    ' "Ticket".
                    Impresora = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Impresora")), 0, ConfiguracionCajadbDataRow.Item("Impresora"))
                    Modelo = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Modelo")), 0, ConfiguracionCajadbDataRow.Item("Modelo"))
                    Puerto = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Puerto")), 0, ConfiguracionCajadbDataRow.Item("Puerto"))
                    Velocidad = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("Velocidad")), 0, ConfiguracionCajadbDataRow.Item("Velocidad"))
                    ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeTicket")), 0, ConfiguracionCajadbDataRow.Item("ImprimeTicket"))
                    ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("ImprimeListado")), 0, ConfiguracionCajadbDataRow.Item("ImprimeListado"))
                    TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow.Item("TipoDocImpreso"))
                    NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow.Item("NomDocImpreso")), "Ticket", ConfiguracionCajadbDataRow.Item("NomDocImpreso"))
                End If
            End If

        Catch ex As Exception
            ' After a read failure both messages are shown, and the code below still runs with
            ' whatever Impresora holds at that point.
            MsgBox(ex.Message)
            MsgBox("No se puede leer la configuración de Impresión, reinicie el formulario")
        End Try

        Try
            ' Impresora decides where ComboDoc's items come from. For 1 and 3 to 6 they come from
            ' DocumentosCajadbAdapter, with the first column displayed. For 2 they are the values
            ' of the FiscalPrinterLib.DocumentosFiscales enum. Any other value leaves ComboDoc as
            ' it was.
            Select Case Impresora
                Case 1
                    Try
                        DocumentosCajadbDataSet.Clear()
                        Me.DocumentosCajadbAdapter.Fill(Me.DocumentosCajadbDataSet)
                        ComboDoc.DataSource = DocumentosCajadbDataSet.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet.Tables(0).Columns(0).Caption.ToString
                        ComboDoc.Text = ""
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                Case 2
                    ComboDoc.DataSource = [Enum].GetValues(GetType(FiscalPrinterLib.DocumentosFiscales))
                    ComboDoc.Text = ""
                Case 3, 4, 5, 6
                    Try
                        DocumentosCajadbDataSet.Clear()
                        Me.DocumentosCajadbAdapter.Fill(Me.DocumentosCajadbDataSet)
                        ComboDoc.DataSource = DocumentosCajadbDataSet.Tables(0)
                        ComboDoc.DisplayMember = DocumentosCajadbDataSet.Tables(0).Columns(0).Caption.ToString

                    Catch ex As Exception
                        MsgBox(ex.Message)

                    End Try

            End Select

            Try
                ' TipoDocImpreso is overwritten here, so the value read from the configuration row
                ' does not survive. Impresora 0 gives 0, 2 gives the selected enum value, and 1, 3
                ' and 4 give the selected index. For 5, 6 and any other value it stays 0. For
                ' example, Impresora 3 with the first document selected gives 0.
                TipoDocImpreso = 0
                Select Case Impresora
                    Case 0
                        TipoDocImpreso = 0
                    Case 2
                        TipoDocImpreso = ComboDoc.SelectedValue
                    Case 1, 3, 4
                        TipoDocImpreso = ComboDoc.SelectedIndex
                End Select
            Catch
                ' Errors in this step are shown but do not stop the rest of the method.
                MsgBox(Err.Description)
            End Try
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the grid's seven columns from scratch, each bound to a field of the data source by
    ''' DataPropertyName. With AutoGenerateColumns on, the grid can also add columns for source
    ''' fields that no declared column binds.
    ''' </summary>
    Public Sub ConfigGrid()

        DataGrid1.Columns.Clear()
        DataGrid1.AutoGenerateColumns = True
        DataGrid1.AutoResizeColumns()
        DataGrid1.AutoResizeRows()
        DataGrid1.ScrollBars = ScrollBars.Both
        ' Only the last of these three Font assignments takes effect, leaving a bold copy of the
        ' grid's default cell font.
        DataGrid1.Font = New Font("Microsof Sans Serif", 11)
        DataGrid1.Font = New Font(CStr(DataGrid1.DefaultCellStyle.Font.Size), 11)
        DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)
        DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' The column is added under the name "Decripcion" and renamed on the next line. The rename
        ' is what lets Text1_TextChanged read Cells("Descripcion").
        DataGrid1.Columns.Add("Decripcion", "Rubro - Marca - Decripción - Envase - Contenido")
        DataGrid1.Columns.Item(0).Name = "Descripcion"
        DataGrid1.Columns.Item(0).DataPropertyName = "Descripcion"
        DataGrid1.Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGrid1.Columns.Item(0).Visible = True
        DataGrid1.Columns.Item(0).ReadOnly = True
        DataGrid1.Columns.Item(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        DataGrid1.Columns.Add("CodBarras", "Código")
        DataGrid1.Columns("CodBarras").Name = "CodBarras"
        DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
        DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("CodBarras").Visible = True
        DataGrid1.Columns.Item("CodBarras").Width = 150
        DataGrid1.Columns.Item("CodBarras").ReadOnly = True

        DataGrid1.Columns.Add("Compras", "Compras")
        DataGrid1.Columns("Compras").Name = "Compras"
        DataGrid1.Columns("Compras").DataPropertyName = "Compras"
        DataGrid1.Columns("Compras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns.Item("Compras").Width = 90
        DataGrid1.Columns.Item("Compras").Visible = True
        DataGrid1.Columns.Item("Compras").ReadOnly = True

        DataGrid1.Columns.Add("Ventas", "Ventas")
        DataGrid1.Columns("Ventas").Name = "Ventas"
        DataGrid1.Columns("Ventas").DataPropertyName = "Ventas"
        DataGrid1.Columns("Ventas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns.Item("Ventas").Width = 90
        DataGrid1.Columns.Item("Ventas").Visible = True
        DataGrid1.Columns.Item("Ventas").ReadOnly = True

        ' Code refers to this column as "Resto", but it is headed and bound to the source's
        ' Diferencia field.
        DataGrid1.Columns.Add("Resto", "Diferencia")
        DataGrid1.Columns("Resto").Name = "Resto"
        DataGrid1.Columns("Resto").DataPropertyName = "Diferencia"
        DataGrid1.Columns("Resto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Resto").DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
        DataGrid1.Columns.Item("Resto").Width = 90
        DataGrid1.Columns.Item("Resto").Visible = True
        DataGrid1.Columns.Item("Resto").ReadOnly = True

        ' Stock and StockMinimo are the only columns left editable, marked by their Lavender
        ' background. A typed value the cell cannot convert raises DataGrid1_DataError.
        DataGrid1.Columns.Add("Stock", "Stock")
        DataGrid1.Columns("Stock").Name = "Stock"
        DataGrid1.Columns("Stock").DataPropertyName = "Stock"
        DataGrid1.Columns("Stock").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("Stock").DefaultCellStyle.BackColor = Color.Lavender
        DataGrid1.Columns.Item("Stock").Width = 90
        DataGrid1.Columns.Item("Stock").Visible = True
        DataGrid1.Columns.Item("Stock").ReadOnly = False

        DataGrid1.Columns.Add("StockMinimo", "Stock Mínimo")
        DataGrid1.Columns("StockMinimo").Name = "StockMinimo"
        DataGrid1.Columns("StockMinimo").DataPropertyName = "StockMinimo"
        DataGrid1.Columns("StockMinimo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("StockMinimo").DefaultCellStyle.BackColor = Color.Lavender
        DataGrid1.Columns.Item("StockMinimo").Width = 90
        DataGrid1.Columns.Item("StockMinimo").Visible = True
        DataGrid1.Columns.Item("StockMinimo").ReadOnly = False

    End Sub

    ''' <summary>
    ''' Handles F12 and Escape while the search box has focus. Unlike the form's handler, it checks
    ''' RowCount before selecting row 0.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
        Dim KeyCode As Short = CShort(e.KeyCode)

        If KeyCode = 123 Then
            Me.Close()
        End If

        If KeyCode = 27 Then
            Text1.Text = ""
            DataGrid1.ClearSelection()
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.FromKnownColor(KnownColor.Highlight)
            DataGrid1.Focus()
            If DataGrid1.RowCount > 0 Then
                DataGrid1.Rows(0).Cells(0).Selected = True
            End If
            Text1.Focus()
        End If

    End Sub

    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        On Error Resume Next

        ' On Enter with an empty box, the first cell is selected. The red selection colour marks
        ' the grid as holding the chosen row before focus moves to it, and Escape later restores
        ' the normal highlight.
        If KeyAscii = 13 Then
            If Text1.Text = "" Then
                DataGrid1.Rows(0).Cells(0).Selected = True
            End If
            DataGrid1.DefaultCellStyle.SelectionBackColor = Color.Red
            DataGrid1.Focus()
        End If

        ' Writes the same character back, and a key code of 0 is marked handled so that it is not
        ' entered.
        e.KeyChar = Chr(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If


    End Sub

    ''' <summary>
    ''' Builds a Like pattern in Cadena from the typed words and selects the first row whose
    ''' description or code matches it. An empty box leaves the grid and the counter untouched.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.TextChanged
        Dim Reg As String
        Dim RegX As Long
        Dim [Like] As Boolean
        Cadena = ""
        Select Case Text1.Text
            Case ""
            Case Else
                ' Words are split on space, comma, period, colon and tab.
                Dim words As String() = Text1.Text.Split(New Char() {" "c, ","c, "."c, ":"c, ChrW(9)})
                [Like] = False
                For Each Reg In words
                    ' Separators next to each other yield empty words, and these are skipped.
                    If Reg <> "" Then
                        If [Like] = True Then
                            Cadena = Cadena & " "
                        Else
                            If CheckBox1.Checked = True Then
                                Cadena = "*" & Cadena
                            End If
                        End If
                        ' Every word gets a trailing asterisk and words are joined by a space. For
                        ' example, "coca 500" gives "coca* 500*", or "*coca* 500*" with CheckBox1
                        ' ticked. Both sides are upper-cased, so "COCA COLA 500ML" matches "COCA*
                        ' 500*", since the first asterisk covers " COLA".
                        Cadena = Cadena & Reg & "*"
                        [Like] = True
                    End If
                Next

                Try
                ' Rows are scanned from the top. The first match gets its first cell selected and
                ' ends the loop, so at most one row is selected.
                For RegX = 0 To DataGrid1.RowCount - 1
                    DataGrid1.ClearSelection()
                    RegistroActual = RegX
                    If CheckBox2.Checked = True Then
                        If UCase(DataGrid1.Rows(RegX).Cells("CodBarras").Value.ToString) Like UCase(Cadena) Then
                            'Encontre
                            Me.DataGrid1.Refresh()
                            DataGrid1.Rows(RegX).Cells(0).Selected = True
                            Exit For
                        End If

                    Else
                        If UCase(DataGrid1.Rows(RegX).Cells("Descripcion").Value.ToString) Like UCase(Cadena) Then
                            'Encontre
                            Me.DataGrid1.Refresh()
                            DataGrid1.Rows(RegX).Cells(0).Selected = True
                            Exit For

                        End If
                    End If
                    ' When the last row is reached without a match, the user is told and the
                    ' selection is reset. The last typed character is then dropped. Setting
                    ' Text1.Text raises TextChanged again, so the search reruns with the shorter
                    ' text. A match on the last row exits before this check.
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
                End Try
                ' RegistroActual is the index of the matched row, or of the last row scanned. It
                ' is set to -1 when there are no records, so the counter reads "Registro: 0 de 0".
                If Totalregistros = 0 Then
                    RegistroActual = -1
                End If
                JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros
        End Select

    End Sub

    Private Sub DataGrid1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

    End Sub

    ''' <summary>
    ''' Keeps the record counter in step with the current row as the user moves through the grid.
    ''' The counter shows 0 of 0 when Totalregistros is zero.
    ''' </summary>
    Private Sub DataGrid1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellEnter
        RegistroActual = DataGrid1.CurrentRow.Index
        If Totalregistros = 0 Then
            RegistroActual = -1
        End If
        JrBtnNet17.Texto = "Registro: " & RegistroActual + 1 & " de " & Totalregistros

    End Sub

    ''' <summary>
    ''' Reports the grid error and then sends the keystroke string "^Z" through SendKeys to
    ''' whichever control has focus.
    ''' </summary>
    Private Sub DataGrid1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGrid1.DataError
        MsgBox("Error en Grilla")
        SendKeys.Send("^Z")
    End Sub

    Private Sub DataGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGrid1.KeyDown

    End Sub

    ''' <summary>
    ''' The shared Sel is set to 9 only while ItemSel is shown, and set back to 0 afterwards. When
    ''' Salida is true, NroItem is copied into Proveedor, and ItemSel is disposed after each use.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Sel = 9
        ItemSel.ShowDialog()
        ItemSel.Dispose()
        If Salida Then
            Proveedor.Text = NroItem
        End If
        Sel = 0
    End Sub

    ''' <summary>
    ''' Calls Limpiar before reloading the grid, whereas Button1 reloads the grid without calling
    ''' Limpiar.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Limpiar()
        CargarGrilla()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CargarGrilla()
    End Sub
End Class
