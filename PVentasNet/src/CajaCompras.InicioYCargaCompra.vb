' Runs the purchase register screen. On load it fills the purchase, article, register-settings and
' store-settings tables, copies this register's settings into shared variables and checkboxes, and
' then lays out the screen for the user level. CambiarNivel shows or hides control groups through
' Cabecera, Caducidad and Opciones, then minimizes and maximizes the form so that the Resize
' handler rebuilds the grid columns through ConfigGrid. CargarCompra inserts one purchase line
' into Compras after updating the running totals. If the row was not written, it puts the totals
' back, and it offers a retry on any error.
Imports System.Data.SqlClient

Imports System.Data.OleDb

Partial Friend Class CajaCompras
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every table must be filled before the grid is bound and before the settings row is looked
    ''' up. A failure anywhere in this block skips the remaining steps and falls through to the
    ''' restart message.
    ''' </summary>
    Private Sub CajaCompras_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

            CajadbAdapter.Fill(CajadbDataTable)
            ' The article and register-settings tables are cleared before filling so that their
            ' rows are replaced, not added to. The purchase and store tables are filled as they
            ' are.
            ArticulosdbDatatable.Clear()
            ArticulosdbAdapter.Fill(ArticulosdbDatatable)
            ConfiguracionCajadbDataTable.Clear()
            ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
            ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)

            ' This is the first binding of the grid; ConfigGrid rebinds the same table after it
            ' rebuilds the columns.
            DataGrid1.DataSource = CajadbDataTable

            Dim ConfiguracionprimaryKey(1) As DataColumn
            Dim Rows As DataRowCollection

            ' Rows.Find only works on a table with a primary key, so NroCaja is made the key
            ' before the row for this register is looked up.
            If ConfiguracionCajadbDataTable.Rows.Count() <> 0 Then
                ConfiguracionprimaryKey(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                ConfiguracionCajadbDataTable.PrimaryKey = ConfiguracionprimaryKey
                Rows = ConfiguracionCajadbDataTable.Rows
                ' Find returns Nothing when no row has this register number. In that case every
                ' setting below is skipped and the variables keep their earlier values.
                ConfiguracionCajadbDataRow = Rows.Find(NroCaja)
                If Not IsNothing(ConfiguracionCajadbDataRow) Then
                    ' Each IIf turns a DBNull column into a default: 0 for numbers and flags, an
                    ' empty string for names, and 1 for the purchase number.
                    ModoImpresion = IIf(IsDBNull(ConfiguracionCajadbDataRow("ModoImpresion")), 0, ConfiguracionCajadbDataRow("ModoImpresion"))
                    TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow("TipoDocImpreso"))
                    NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("NomDocImpreso")), "", ConfiguracionCajadbDataRow("NomDocImpreso"))
                    NroCodVendedor = IIf(IsDBNull(ConfiguracionCajadbDataRow("NroVendedor")), 0, ConfiguracionCajadbDataRow("NroVendedor"))
                    NomVendedor = IIf(IsDBNull(ConfiguracionCajadbDataRow("NomVendedor")), "", ConfiguracionCajadbDataRow("NomVendedor"))
                    NroCompra = IIf(IsDBNull(ConfiguracionCajadbDataRow("NroCompra")), 1, ConfiguracionCajadbDataRow("NroCompra"))
                    FechaNroCompra = IIf(IsDBNull(ConfiguracionCajadbDataRow("Fechacompra")), "1/1/2014", ConfiguracionCajadbDataRow("Fechacompra"))
                    ImprimeListado = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeListado")), 0, ConfiguracionCajadbDataRow("ImprimeListado"))
                    ActualizaStock = IIf(IsDBNull(ConfiguracionCajadbDataRow("ActualizarStock")), 0, ConfiguracionCajadbDataRow("ActualizarStock"))
                    ActualizaPrecios = IIf(IsDBNull(ConfiguracionCajadbDataRow("ActualizarPrecios")), 0, ConfiguracionCajadbDataRow("ActualizarPrecios"))

                    GuardarNroCompra(NroCompra) ' Se guarda inmediatamente el Nro de Compra

                    ' The three stored flags only set the starting state of their checkboxes.
                    ' CargarCompra and the rest of the form read the checkboxes, not these
                    ' variables.
                    If ImprimeListado = True Then
                        Me.ImprimirListado.Checked = True
                    Else
                        Me.ImprimirListado.Checked = False
                    End If

                    If ActualizaStock = True Then
                        Me.ActualizarStock.Checked = True
                    Else
                        Me.ActualizarStock.Checked = False
                    End If

                    If ActualizaPrecios = True Then
                        Me.ActualizarCostosyPrecios.Checked = True
                    Else
                        Me.ActualizarCostosyPrecios.Checked = False
                    End If


                    ' In single-user mode the responsible-person button is hidden, and the
                    ' responsible person is cleared to number 0 and an empty name. Otherwise the
                    ' button shows the F4 hint with the number and name read above.
                    Compradores.Visible = Not (My.Settings.MonoUsuario)
                    If My.Settings.MonoUsuario = False Then
                        Compradores.Texto = "(F4) Responsable N°: " & NroCodVendedor & " " & NomVendedor
                    Else
                        NroCodVendedor = 0
                        NomVendedor = ""
                    End If
                End If
            End If

            ' Only the first row of the store settings is used. An empty value in the column falls
            ' back to "24".
            If ConfigComerciodbDatatable.Rows.Count() <> 0 Then
                ConfigComerciodbDataRow = ConfigComerciodbDatatable.Rows(0)
                If Not ConfigComerciodbDataRow Is Nothing Then
                    Digitos = ConfigComerciodbDataRow("digitosiniciocodlocal")
                    Select Case Digitos
                        Case ""
                            Digitos = "24"
                    End Select
                Else
                    Digitos = "24"
                End If
            End If

            ' The purchase number is padded to six digits; for example, NroCompra 42 shows as
            ' "Compra Nº 000042".
            Compra.Texto = "Compra Nº " & Format(NroCompra, "000000")
            ' The quantity buffer starts at 1, the same value CargarCompra restores after each
            ' line it loads.
            RegCantidad = 1
            BuffCantidad.Text = RegCantidad
            TipoFacturaImpresionItem = ""
            ' This inner Try keeps a failure while reading these two settings from stopping the
            ' level layout and maximizing below. It only shows the message.
            Try
                If My.Settings.ExportarImportarStock = True Then
                    Me.StockIndirecto.Checked = True
                Else
                    Me.StockIndirecto.Checked = False
                End If
                ' The expiry checkbox is synced from the settings only while the control is
                ' visible.
                If Me.VerCaducidad.Visible = True Then
                    If My.Settings.VerCaducidad = True Then
                        Me.VerCaducidad.Checked = True
                    Else
                        Me.VerCaducidad.Checked = False
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try


            ' The layout runs after all settings are read, so Porcentaje and the panel visibility
            ' end up as the level dictates.
            CambiarNivel()

            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Error al inicializar la Caja, Reinicie la Caja")
        End Try
    End Sub

    ''' <summary>
    ''' Levels 0, 1 and 2 each set panel visibility and reset Porcentaje to "100"; any other level
    ''' leaves the layout unchanged. At level 0 in single-user mode the header panel is hidden, and
    ''' the main panel and grid move up to 36 and 160 instead of 88 and 213.
    ''' </summary>
    Public Sub CambiarNivel()
        Me.Compradores.Visible = Not (My.Settings.MonoUsuario)
        Select Case My.Settings.Nivel
            Case 0
                Me.PanelCabecera.Visible = If(My.Settings.MonoUsuario, False, True)
                Me.PanelPrincipal.Top = If(My.Settings.MonoUsuario, 36, 88)
                Me.DataGrid1.Top = If(My.Settings.MonoUsuario, 160, 213)
                Cabecera(False)
                Me.Porcentaje.Text = "100"
                Caducidad(False)
                Opciones(False)
            Case 1
                Me.PanelCabecera.Visible = True
                Cabecera(False)
                Me.PanelPrincipal.Top = 88
                Me.DataGrid1.Top = 213
                Me.Porcentaje.Text = "100"
                Caducidad(True)
                Opciones(True)
            Case 2
                Me.PanelCabecera.Visible = True
                Cabecera(True)
                Me.PanelPrincipal.Top = 88
                Me.DataGrid1.Top = 213
                Me.Porcentaje.Text = "100"
                Caducidad(True)
                Opciones(True)
        End Select
        Me.DataGrid1.Refresh()

        ' Changing the state away and back raises Resize even if the form was already maximized,
        ' so ConfigGrid rebuilds the columns for the new level.
        Me.WindowState = FormWindowState.Minimized
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Hiding these checkboxes does not change their Checked values, so the options set at load
    ''' still apply while they are invisible.
    ''' </summary>
    Public Sub Opciones(ByVal Activo As Boolean)
        Me.ImprimirListado.Visible = Activo
        Me.ActualizarCostosyPrecios.Visible = Activo
        Me.ActualizarStock.Visible = Activo
        Me.StockIndirecto.Visible = Activo
    End Sub

    ''' <summary>
    ''' Shows or hides the header details: the percentage box, its labels, the picture and the item
    ''' and article counters that CargarCompra updates.
    ''' </summary>
    Public Sub Cabecera(ByVal Activo As Boolean)
        Me.Porcentaje.Visible = Activo
        Me.Label11.Visible = Activo
        Me.LabelJR10.Visible = Activo
        Me.LabelJR21.Visible = Activo
        Me.ImagenPic.Visible = Activo
        Me.Articulos.Visible = Activo
        Me.Items.Visible = Activo
    End Sub

    ''' <summary>
    ''' Hiding these controls does not clear FechaCaducidad, and CargarCompra still reads its text
    ''' for every line.
    ''' </summary>
    Public Sub Caducidad(ByVal Activo As Boolean)
        Me.Label1.Visible = Activo
        Me.VerCaducidad.Visible = Activo
        Me.FechaCaducidad.Visible = Activo
        Me.ElijeFechaCaducidad.Visible = Activo
        Me.BorraFecha.Visible = Activo
    End Sub

    ''' <summary>
    ''' AutoGenerateColumns is off, so only the columns added here appear. The grid is cleared first
    ''' so that repeated calls from Resize do not stack duplicate columns. Each DataPropertyName
    ''' must match a column name in CajadbDataTable.
    ''' </summary>
    Public Sub ConfigGrid()

        Me.DataGrid1.AutoGenerateColumns = False
        Me.DataGrid1.Columns.Clear()
        Me.DataGrid1.ScrollBars = ScrollBars.Both
        Me.DataGrid1.Font = New Font("Microsof Sans Serif", 12)
        Me.DataGrid1.Font = New Font(Me.DataGrid1.DefaultCellStyle.Font.Size, 12)
        Me.DataGrid1.Font = New Font(Me.DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)
        Me.DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Me.DataGrid1.Columns.Add("NroOrden", "Ítem")
        Me.DataGrid1.Columns("NroOrden").Width = 50
        Me.DataGrid1.Columns("NroOrden").DataPropertyName = "NroOrden"
        Me.DataGrid1.Columns("NroOrden").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The "#" format shows whole numbers without decimals and leaves a zero cell blank; for
        ' example, 3 shows as "3".
        Me.DataGrid1.Columns("NroOrden").DefaultCellStyle.Format = "#"
        Me.DataGrid1.Columns("NroOrden").Visible = True

        Me.DataGrid1.Columns.Add("CodBarras", "Código")
        Me.DataGrid1.Columns("CodBarras").Width = 140
        Me.DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
        Me.DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.DataGrid1.Columns("CodBarras").DefaultCellStyle.Format = "#"
        Me.DataGrid1.Columns("CodBarras").Visible = True

        Me.DataGrid1.Columns.Add("Descripcion", "Artículo")
        Me.DataGrid1.Columns("Descripcion").Width = 420
        Me.DataGrid1.Columns("Descripcion").DataPropertyName = "Descripcion"
        Me.DataGrid1.Columns("Descripcion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Me.DataGrid1.Columns("Descripcion").Visible = True
        Me.DataGrid1.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' The percentage column exists only at level 2, and further down it is shown only when the
        ' form is wider than 1100.
        If My.Settings.Nivel = 2 Then

            Me.DataGrid1.Columns.Add("Porcentaje", "%")
            Me.DataGrid1.Columns("Porcentaje").Width = 85
            Me.DataGrid1.Columns("Porcentaje").DataPropertyName = "Porcentaje"
            Me.DataGrid1.Columns("Porcentaje").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' A percent format multiplies by 100, so a stored 0.25 shows as "25.00%".
            Me.DataGrid1.Columns("Porcentaje").DefaultCellStyle.Format = "0.00%"
            Me.DataGrid1.Columns("Porcentaje").Visible = True

        End If

        Me.DataGrid1.Columns.Add("PrecioUnitario", "Costo X U.")
        Me.DataGrid1.Columns("PrecioUnitario").Width = 90
        Me.DataGrid1.Columns("PrecioUnitario").DataPropertyName = "PrecioUnitario"
        Me.DataGrid1.Columns("PrecioUnitario").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The currency format takes its decimal count from D; for example, if D holds "2", the
        ' format "C2" shows 12.5 as 12.50 in the current culture's currency.
        Me.DataGrid1.Columns("PrecioUnitario").DefaultCellStyle.Format = "C" & D
        Me.DataGrid1.Columns("PrecioUnitario").Visible = True
        Me.DataGrid1.Columns("PrecioUnitario").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        Me.DataGrid1.Columns.Add("Cantidad", "Cant.")
        Me.DataGrid1.Columns("Cantidad").Width = 55
        Me.DataGrid1.Columns("Cantidad").DataPropertyName = "Cantidad"
        Me.DataGrid1.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The quantity shows up to three decimals: 1.5 shows as "1.5" and 2 as "2".
        Me.DataGrid1.Columns("Cantidad").DefaultCellStyle.Format = "0.###"
        Me.DataGrid1.Columns("Cantidad").Visible = True

        Me.DataGrid1.Columns.Add("codPrecio", "Costo Total")
        Me.DataGrid1.Columns("codPrecio").Width = 90
        Me.DataGrid1.Columns("codPrecio").DataPropertyName = "codPrecio"
        Me.DataGrid1.Columns("codPrecio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DataGrid1.Columns("codPrecio").DefaultCellStyle.Format = "C" & D
        Me.DataGrid1.Columns("codPrecio").Visible = True
        Me.DataGrid1.Columns("codPrecio").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        Me.DataGrid1.Columns.Add("SubTotal", "SubTotal")
        Me.DataGrid1.Columns("SubTotal").Width = 100
        Me.DataGrid1.Columns("SubTotal").DataPropertyName = "SubTotal"
        Me.DataGrid1.Columns("SubTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DataGrid1.Columns("SubTotal").DefaultCellStyle.Format = "C" & D
        Me.DataGrid1.Columns("SubTotal").Visible = True
        Me.DataGrid1.Columns("SubTotal").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        ' Levels 1 and 2 get an expiry column that swaps places with SubTotal. When VerCaducidad
        ' is checked, the expiry date is shown and SubTotal is hidden; otherwise the reverse.
        If My.Settings.Nivel = 2 Or My.Settings.Nivel = 1 Then
            Me.DataGrid1.Columns.Add("Fecha Caducidad", "Caducidad")
            Me.DataGrid1.Columns("Fecha Caducidad").Width = 100
            Me.DataGrid1.Columns("Fecha Caducidad").DataPropertyName = "Fecha Caducidad"
            Me.DataGrid1.Columns("Fecha Caducidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGrid1.Columns("Fecha Caducidad").DefaultCellStyle.Format = "dd/MM/yy"
            Me.DataGrid1.Columns("Fecha Caducidad").Visible = True
            Me.DataGrid1.Columns("Fecha Caducidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            If VerCaducidad.Checked = True Then
                Me.DataGrid1.Columns("Fecha Caducidad").Visible = True
                Me.DataGrid1.Columns("SubTotal").Visible = False
            Else
                Me.DataGrid1.Columns("Fecha Caducidad").Visible = False
                Me.DataGrid1.Columns("SubTotal").Visible = True
            End If
        End If

        If My.Settings.Nivel = 2 Then

            ' The check uses the form width at the time of the call, which is why ConfigGrid runs
            ' from Resize.
            If Me.Width > 1100 Then
                Me.DataGrid1.Columns("Porcentaje").Visible = True
            Else
                Me.DataGrid1.Columns("Porcentaje").Visible = False
            End If
        End If
        ' Bound again so that the columns just added take their values.
        Me.DataGrid1.DataSource = Nothing
        Me.DataGrid1.DataSource = CajadbDataTable
        ' After rebinding, the row heights are refitted to the new columns and font.
        Me.DataGrid1.AutoResizeRows()


    End Sub

    ''' <summary>
    ''' The columns are rebuilt on every resize, then the grid is sized to the form. For example, a
    ''' form 900 high with button 50, Panel2 100 and grid top 213 gives a grid height of
    ''' 900-50-100-213-60 = 477.
    ''' </summary>
    Private Sub CajaCompras_Resize(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ConfigGrid()
        Me.DataGrid1.Width = Me.Width - 40
        Me.DataGrid1.Height = Me.Height - Me.JrBtnNet16.Height - Me.Panel2.Height - Me.DataGrid1.Top - 60
        If Me.Height > 600 Then
        End If
    End Sub

    ''' <summary>
    ''' Loads the current article as one purchase line. The loop repeats the whole pass only while a
    ''' pass ends in an error and the user chooses to retry.
    ''' </summary>
    Private Sub CargarCompra()
        Dim VerificadoRegCargar As Boolean
        Dim PrecioAnt, CantidadAnt, OrdenAnt As Object
        Dim Insertado As Boolean
        Do
            Try
                Insertado = False
                ' The totals and line number are saved at the start of each pass, so a pass that
                ' fails before the insert can put them back.
                PrecioAnt = RegPrecioTotalCompras
                CantidadAnt = RegCantidadTotalCompras
                OrdenAnt = RegNroOrden

                ' With no article, nothing is inserted and the totals are untouched. The pass
                ' still counts as done, so the loop ends without retrying.
                If BuffArticulo.Text = "" Then
                    MsgBox("¡Debe Cargar un Artículo!", MsgBoxStyle.Exclamation)
                    CodigoBarras.Focus()
                Else
                    ' Antes de Cargar el Registro en la Base de Datos se tiene que actualizar el Registro del Totalizador de Compras.
                    ' Sólo acumula la Cantidad de Artículos cuando es "+" y resta cuando es "-" 

                    Select Case RegCodOperacion
                        ' "+" and "C" add the line amount to the total, and "-" and "B" subtract
                        ' it; for example, a total of 100 with a line of 25 under "-" becomes 75.
                        ' Only "+" and "-" change the article count, and any other code leaves
                        ' both totals as they were.
                        Case "+", "C"
                            RegPrecioTotalCompras = RegPrecioTotalCompras + RegPrecioCompra
                        Case "-", "B"
                            RegPrecioTotalCompras = RegPrecioTotalCompras - RegPrecioCompra
                    End Select
                    Select Case RegCodOperacion
                        Case "+"
                            RegCantidadTotalCompras = RegCantidadTotalCompras + RegCantidad
                        Case "-"
                            RegCantidadTotalCompras = RegCantidadTotalCompras - RegCantidad
                    End Select

                    ' The line number goes up before the insert, so the row is saved with the new
                    ' value; for example, 4 becomes 5.
                    RegNroOrden = RegNroOrden + 1
                    Dim dbCommand As OleDbCommand = New OleDbCommand
                    ' The table is emptied so that the Fill after the insert leaves it holding
                    ' exactly the rows the adapter returns.
                    CajadbDataTable.Clear()
                    dbCommand.CommandType = CommandType.Text
                    ' OleDb binds "?" placeholders by position, not by name. The parameters below
                    ' must be added in exactly this column order, and their names, such as
                    ' @NroVenta, play no part.
                    dbCommand.CommandText = "INSERT INTO Compras (Fecha, CodBarras, CodSeccion, CodRubro, CodMarca, Descripcion, Producto, Porcentaje, CodUnidad, Contenido, Costo, PrecioUnitario, Stock, Cantidad, PrecioCompra, SubTotal, IVA, TipoFactura, CodOperacion, NroOrden, NroCompra, NroCaja, Unidad, [Fecha Caducidad]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                    dbCommand.Parameters.Clear()
                    ' autonumerico no se carga debido a que el sistema crea este campo y se autoincrementa solo.
                    dbCommand.Parameters.Add("@Fecha", OleDb.OleDbType.Date).Value = Now
                    dbCommand.Parameters.Add("@CodBarras", OleDbType.WChar, 13).Value = RegCodBarras
                    dbCommand.Parameters.Add("@CodSeccion", OleDbType.Integer).Value = RegSeccion
                    dbCommand.Parameters.Add("@CodRubro", OleDbType.Integer).Value = RegRubro
                    dbCommand.Parameters.Add("@CodMarca", OleDbType.Integer).Value = RegCodMarca
                    dbCommand.Parameters.Add("@Descripcion", OleDbType.WChar, 255).Value = RegDescripcion
                    dbCommand.Parameters.Add("@Producto", OleDbType.WChar, 50).Value = RegProducto
                    dbCommand.Parameters.Add("@Porcentaje", OleDbType.[Single]).Value = RegPorcentaje
                    dbCommand.Parameters.Add("@CodUnidad", OleDbType.Integer).Value = RegCodUnidad
                    dbCommand.Parameters.Add("@Contenido", OleDbType.WChar, 60).Value = RegContenido
                    dbCommand.Parameters.Add("@Costo", OleDbType.Currency).Value = RegCosto
                    dbCommand.Parameters.Add("@PrecioUnitario", OleDbType.Currency).Value = RegPrecioUnitario
                    dbCommand.Parameters.Add("@Stock", OleDbType.[Single]).Value = RegStock
                    dbCommand.Parameters.Add("@Cantidad", OleDbType.[Single]).Value = RegCantidad
                    dbCommand.Parameters.Add("@PrecioCompra", OleDbType.Currency).Value = RegPrecioCompra
                    ' SubTotal stores the running purchase total after this line, not the amount
                    ' of the line alone.
                    dbCommand.Parameters.Add("@SubTotal", OleDbType.Currency).Value = RegPrecioTotalCompras
                    dbCommand.Parameters.Add("@IVA", OleDbType.[Single]).Value = RegIVA
                    dbCommand.Parameters.Add("@TipoFactura", OleDbType.WChar, 20).Value = RegTipoFactura
                    dbCommand.Parameters.Add("@CodOperacion", OleDbType.WChar, 1).Value = RegCodOperacion
                    dbCommand.Parameters.Add("@NroOrden", OleDbType.Integer).Value = RegNroOrden
                    dbCommand.Parameters.Add("@NroVenta", OleDbType.Integer).Value = NroCompra
                    dbCommand.Parameters.Add("@NroCaja", OleDbType.Integer).Value = NroCaja

                    dbCommand.Parameters.Add("@Unidad", OleDbType.WChar, 10).Value = RegUnidad
                    Dim FechaCaducidadT As OleDbParameter = New OleDbParameter("@FechaCaducidad", OleDbType.DBDate)
                    dbCommand.Parameters.Add(FechaCaducidadT)
                    ' An empty expiry box stores NULL. Otherwise CDate parses the text in the
                    ' current culture, and text that cannot be parsed throws before the insert, so
                    ' the totals are restored.
                    If FechaCaducidad.Text = "" Then
                        FechaCaducidadT.Value = DBNull.Value
                    Else
                        FechaCaducidadT.Value = CDate(FechaCaducidad.Text)
                    End If


                    ' The shared connection is opened only for this insert and closed right after
                    ' it.
                    dbCommand.Connection = dbConnection
                    dbConnection.Open()
                    dbCommand.ExecuteNonQuery()
                    ' The flag is set as soon as the row is written. A later failure while
                    ' closing, refilling or selecting then keeps the new totals, which match the
                    ' saved row.
                    Insertado = True
                    dbConnection.Close()

                    CajadbAdapter.Fill(CajadbDataTable)

                    ' Cell 1 is the Código column in the order ConfigGrid builds, so the newest
                    ' line is selected on its code.
                    Me.DataGrid1.Rows(Me.DataGrid1.RowCount - 1).Cells(1).Selected = True

                    ' The counters show the updated totals; for example, an article total of 2.5
                    ' shows as "Artículos: 2.5" under the "0.#" format.
                    Me.JRBtnNet6.Texto = "Total: " & Format(RegPrecioTotalCompras, "C" & D)
                    Me.Items.Texto = "Items: " & Format(RegNroOrden, "0")
                    Me.Articulos.Texto = "Artículos: " & Format(RegCantidadTotalCompras, "0.#")
                    Me.CodigoBarras.Text = ""
                    ' The percentage and quantity go back to 100 and 1, and focus returns to the
                    ' code box, ready for the next article.
                    Me.Porcentaje.Text = 100
                    RegCantidad = 1
                    BuffCantidad.Text = RegCantidad
                    CodigoBarras.Focus()
                    Console.Beep(880, 100)

                End If
                VerificadoRegCargar = True
            Catch ex As Exception
                ' The pass is marked unfinished, so answering Yes below runs it again from the
                ' start, while No leaves the loop.
                VerificadoRegCargar = False
                ' A pass that saved no row gives back its totals and item number.
                If Not Insertado Then
                    RegPrecioTotalCompras = PrecioAnt
                    RegCantidadTotalCompras = CantidadAnt
                    RegNroOrden = OrdenAnt
                End If
                ' The connection is closed here as well, since the error may have come after it
                ' was opened.
                dbConnection.Close()
                MsgBox(ex.Message)
                Dim result As MsgBoxResult = MsgBox("Error al Cargar Compra, ¿Reintentar?", MsgBoxStyle.YesNo)
                If result = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try

        Loop While VerificadoRegCargar = False
    End Sub

End Class
