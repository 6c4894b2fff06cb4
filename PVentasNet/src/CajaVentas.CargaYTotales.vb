' Keeps the running totals of the open sale on this cash-register form and prepares the form when
' it opens. Sumar walks the shared CajadbDataTable, writes each row's running subtotal and a new
' sequential NroOrden back to the Caja table, then reloads the table and refreshes the total, debt
' and counter labels. Three lookups on CajaDiaria (last closing, closings and openings after a
' given time) let the Load handler show whether the register is open or closed. Load fills the
' shared data tables, binds them to DataGrid1 and restores this register's settings by NroCaja.
' Resize calls ConfigGrid on every resize, which rebuilds the grid columns and binds the grid
' again.
Partial Friend Class CajaVentas
    Inherits System.Windows.Forms.Form

#Region "Funciones"
	
	''' <summary>
	''' Counters and labels are reset before anything else, so an empty table leaves the display at
	''' zero. Rows are summed in table order: "+" and "C" add PrecioVenta, while "-" and "B"
	''' subtract it. Only "+" and "-" change the article count. For example, rows "+ 10", "- 3" and
	''' "C 5" get stored subtotals 10, 7 and 12 and order numbers 1, 2 and 3.
	''' </summary>
	Public Sub Sumar()
		
		Dim I As Integer
		Dim Total As Integer
		Dim Ok As Boolean = False
' When an error occurs and the user answers Yes, control jumps back here and the whole pass starts
' again from zero. A lasting error keeps asking until the user answers No.
Reintentar:
		Try
			
			RegNroOrden = 0
			RegPrecioTotalVentas = 0
			RegNroArticulosVentas = 0
			Totalizador.Texto = "Total: " & Format(RegPrecioTotalVentas, "C" & D)
			
			' The debt label changes only when a customer name or document is filled in, and it
			' shows SaldoCuenta plus the sale total.
			If Cliente.Text <> "" Or DocumCliente.Text <> "" Then
				DeudaTotal.Text = Format(SaldoCuenta + RegPrecioTotalVentas, "C" & D)
			End If
			
            ContadorItems.Texto = "Items: " & Format(RegNroOrden, "0")
            ContadorArticulos.Texto = "Artículos: " & Format(RegNroArticulosVentas, "0.#")
			
			' An empty table leaves before the connection is opened. Exit Sub also skips the retry
			' jump even though Ok is still False.
			If CajadbDataTable.Rows.Count = 0 Then Exit Sub
			
			Total = CajadbDataTable.Rows.Count
			
			' One connection is opened for all row updates. It is closed after the loop, or in the
			' Catch block on error.
			cmd.Connection = dbConnection
			dbConnection.Open()
			
			For I = 0 To Total - 1
				
				CajadbDataRow = CajadbDataTable.Rows(I)
				
                With CajadbDataRow
                    ' The code is upper-cased, so lower-case codes count the same. Any other code
                    ' changes neither total but still gets an order number.
                    Select Case .Item("CodOPeracion").ToString.ToUpper
                        Case "+", "C"
                            RegPrecioTotalVentas += CDec(.Item("PrecioVenta"))
                        Case "-", "B"
                            RegPrecioTotalVentas -= CDec(.Item("PrecioVenta"))
                    End Select
                    Select Case .Item("CodOPeracion").ToString.ToUpper
                        Case "+"
                            RegNroArticulosVentas += CSng(.Item("Cantidad"))
                        Case "-"
                            RegNroArticulosVentas -= CSng(.Item("Cantidad"))
                    End Select
                    ' Renumbering gives the rows 1 to N in table order, so gaps left by removed
                    ' rows disappear.
                    RegNroOrden += 1


                    cmd.CommandType = CommandType.Text
                    ' OleDb matches "?" placeholders by position, not by name, so the parameters
                    ' below must be added in exactly this order. NroOrden appears twice: first as
                    ' the new number, then as the row's current number in the WHERE clause.
                    cmd.CommandText = "UPDATE Caja SET subtotal = ? , NroOrden= ? WHERE NroCaja=? and NroOrden =?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@subtotal", OleDb.OleDbType.Currency).Value = RegPrecioTotalVentas
                    cmd.Parameters.Add("@NroOrden", OleDb.OleDbType.Integer).Value = RegNroOrden
                    cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = NroCaja
                    ' The current number comes from the row as loaded before this loop, which is
                    ' how the UPDATE finds the stored record.
                    cmd.Parameters.Add("@NroOrden2", OleDb.OleDbType.Integer).Value = .Item("NroOrden").ToString
                    cmd.ExecuteNonQuery()
                End With
            Next I
			
			dbConnection.Close()
			' The table is cleared and filled again so that the grid shows the renumbered rows and
			' their stored subtotals.
			CajadbDataTable.Clear()
			DoEvents()
			
			CajadbAdapter.Fill(CajadbDataTable)
			
			DoEvents()
			
			
            Totalizador.Texto = "Total: " & Format(RegPrecioTotalVentas, "C" & D)
			
			If Cliente.Text <> "" Or DocumCliente.Text <> "" Then
				DeudaTotal.Text = Format(SaldoCuenta + RegPrecioTotalVentas, "C" & D)
			End If
			
            ContadorItems.Texto = "Ítems: " & Format(RegNroOrden, "0")
            ContadorArticulos.Texto = "Artículos: " & Format(RegNroArticulosVentas, "0.#")
			' The final article count is copied into RegCantidadTotalVentas.
			RegCantidadTotalVentas = RegNroArticulosVentas
			
			DataGrid1.ClearSelection()
			' Selecting the first cell of the last grid row keeps the newest item in view.
			DataGrid1.Rows(DataGrid1.RowCount - 1).Cells(0).Selected = True
			
			Ok = True
			
		Catch UnEx As Exception
			
			' The connection is closed here as well, because the retry calls Open again and Open
			' fails on a connection that is already open.
			dbConnection.Close()
			
            Select Case MsgBox("Error al Sumar ¿Reintentar?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.No
                    Exit Sub
                Case Else
                    Ok = False
            End Select
			
			
		End Try
		
		' Ok becomes True only at the end of the success path, so every handled error that the
		' user chose to retry loops back.
		If Ok = False Then GoTo Reintentar
		
	End Sub
	
    ''' <summary>
    ''' Every KeyDown raised on the form is passed to Teclas with the key code and the state of the
    ''' Control key.
    ''' </summary>
    Private Sub CajaVentas_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Teclas(eventArgs.KeyCode, eventArgs.Control)
    End Sub
	
	''' <summary>
	''' Returns the Fecha of the newest CajaDiaria row with CodMovimiento 2 for this register, since
	''' the rows are sorted by date descending. With no such row it returns 1/1/2000. After an
	''' exception the result is the default Date value.
	''' </summary>
	Function BuscarHoraÚltimoCierre(ByVal Caja As Integer) As Date
		Dim Cajadb As OleDb.OleDbDataAdapter
		Dim CajadbDataTable As DataTable
		
		Try
			
			CambiarCursor()
			
			CajadbDataTable = New DataTable
			Cajadb = New OleDb.OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=? and [CodMovimiento]=2 Order by Fecha desc", dbConnection)
			
			Cajadb.SelectCommand.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = Caja
			
			CajadbDataTable.Clear()
			Cajadb.Fill(CajadbDataTable)
			
			If CajadbDataTable.Rows.Count > 0 Then
                BuscarHoraÚltimoCierre = CajadbDataTable.Rows(0).Item("Fecha")
			Else
                ' Day and month are both 1, so this string gives the same date whether the culture
                ' reads it day-first or month-first.
                BuscarHoraÚltimoCierre = CDate("1/1/2000")
			End If
			
			MOk()
			
		Catch ex As Exception
			MOk()
            MsgBox(ex.Message)
		End Try
		
	End Function
	
	''' <summary>
	''' Returns True when at least one closing row (CodMovimiento 2) for the register has a Fecha at
	''' or after FechaHora. After an exception the result is False.
	''' </summary>
	Function BuscarCierre(ByVal Caja As Integer, ByVal FechaHora As Date) As Boolean
		
		Dim Cajadb As OleDb.OleDbDataAdapter
		Dim CajadbDataTable As DataTable
		
		Try
			
			CambiarCursor()
			
			CajadbDataTable = New DataTable
			Cajadb = New OleDb.OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=? and CodMovimiento=2" & " and Fecha>=?", dbConnection)
			
			Cajadb.SelectCommand.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = Caja
			' Sub-second ticks are dropped, so for example 18:00:05.750 becomes 18:00:05.000. The
			' ">=" comparison then still matches a stored time equal to that second.
			Cajadb.SelectCommand.Parameters.Add("@Fecha", OleDb.OleDbType.Date).Value = FechaHora.AddTicks(-(FechaHora.Ticks Mod TimeSpan.TicksPerSecond))
			
			CajadbDataTable.Clear()
			Cajadb.Fill(CajadbDataTable)
			
			If CajadbDataTable.Rows.Count = 0 Then
				BuscarCierre = False
			Else
				BuscarCierre = True
			End If
			
			MOk()
			
		Catch ex As Exception
			MOk()
            MsgBox(ex.Message)
		End Try
		
	End Function
	
	''' <summary>
	''' Finds the newest opening row (CodMovimiento 0) at or after FechaHora. The ByRef argument is
	''' overwritten with that row's Fecha, or with 1/1/2000 when there is none, so the caller's
	''' variable changes.
	''' </summary>
	Function BuscarInicio(ByVal Caja As Integer, ByRef FechaHora As Date) As Boolean
		Dim Cajadb As OleDb.OleDbDataAdapter
		Dim CajadbDataTable As DataTable
		
		Try
			
			CambiarCursor()
			
			CajadbDataTable = New DataTable
            Cajadb = New OleDb.OleDbDataAdapter("Select * from  CajaDiaria where [NroCaja]=? and CodMovimiento=0" & " and Fecha>=? order by fecha Desc", dbConnection)
			
			Cajadb.SelectCommand.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = Caja
			Cajadb.SelectCommand.Parameters.Add("@Fecha", OleDb.OleDbType.Date).Value = FechaHora.AddTicks(-(FechaHora.Ticks Mod TimeSpan.TicksPerSecond))
			
			CajadbDataTable.Clear()
			Cajadb.Fill(CajadbDataTable)
			
			If CajadbDataTable.Rows.Count > 0 Then
                BuscarInicio = True
                FechaHora = CajadbDataTable.Rows(0).Item("Fecha")
			Else
                BuscarInicio = False
                FechaHora = #1/1/2000#
			End If
			
			MOk()
			
		Catch ex As Exception
			MOk()
            MsgBox(ex.Message)
		End Try
		
	End Function
#End Region

#Region "Carga y Resize"
	''' <summary>
	''' The last closing time is read first because the status check below needs it. The inner Try
	''' blocks let a failure with the logo or dollar settings show a message without stopping the
	''' rest of the setup.
	''' </summary>
	Private Sub CajaVentas_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		CambiarCursor()
		
		Try
			
			Dim HoraÚltimoCierre As Date
			
            HoraÚltimoCierre = BuscarHoraÚltimoCierre(NroCaja)
			
			'aviso del porcentaje de Zona
            If Val(My.Settings.PorcentajeZona.Replace(" ", "0").Replace(",", ".")) <> 0 Then
                MsgBox("El porcentaje de Zona es del : " & Val(My.Settings.PorcentajeZona.Replace(" ", "0").Replace(",", ".")) & " % si no es correcto modifiquelo en Configuración General")
            End If
			CambiarCursor()
			
			' ----------  activar combos ------------------------
			
			ActivarCombos()
			
			ActivarPromos()
			
			CambiarCursor()
			
			' ==================== cargar el dataTable de caja Ventas ================================
			
			CajadbAdapter.Fill(CajadbDataTable)
			
			ArticulosdbDatatable.Clear()
			ArticulosdbAdapter.Fill(ArticulosdbDatatable)
			
			'======================= cargar data configCaja  =================================
			
			ConfiguracionCajadbDataTable.Clear()
			ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
			
			'========De la tabla ConfigComercio =================================================
			
			ConfigComerciodbAdapter.Fill(ConfigComerciodbDatatable)
			 
			DataGrid1.DataSource = CajadbDataTable
            JRBtnNet1.Texto = "Ventas Caja N° " & NroCaja
			
			' And binds tighter than Or, and VB evaluates every operand from left to right, so
			' BuscarInicio changes HoraÚltimoCierre before the third call reads it. Example: a
			' closing at 18:00 and an opening at 19:00 give True, True, then BuscarCierre(19:00) =
			' False, so the register shows Iniciado. With no opening after 18:00, the date becomes
			' 1/1/2000, the third call finds the 18:00 closing, and the register shows Cerrado.
			If BuscarCierre(NroCaja, HoraÚltimoCierre) = False And BuscarInicio(NroCaja, HoraÚltimoCierre) = False Or BuscarCierre(NroCaja, HoraÚltimoCierre) = True Then
                JRBtnNet1.Texto &= "    Estado Caja : Cerrado"
                MsgBox("La Caja esta cerrada, debe iniciar la caja para que se contabilicen las ventas en el Cierre de Caja")
			Else
                JRBtnNet1.Texto &= "    Estado Caja : Iniciado"
			End If
			
			'----------------------  traer datos de config caja para cargar ---------------------------
			
			'----------------------- Restaurar config Caja -------------------------------------------
			
			If ConfiguracionCajadbDataTable.Rows.Count Then
				
				' Making NroCaja the key lets Rows.Find pick this register's row. When Find
				' returns Nothing, the settings below keep their previous values.
				Dim PrimaryKeyColumns(1) As DataColumn
				
				PrimaryKeyColumns(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
				
				ConfiguracionCajadbDataTable.PrimaryKey = PrimaryKeyColumns
				
				With ConfiguracionCajadbDataTable.Rows
					ConfiguracionCajadbDataRow = .Find(NroCaja)
				End With
				
				If IsNothing(ConfiguracionCajadbDataRow) = False Then
					
                    ' A DBNull column falls back to a default: 0, an empty string, 1 for NroVenta,
                    ' or 1/1/2014 for the sale date.
                    ModoImpresion = IIf(IsDBNull(ConfiguracionCajadbDataRow("ModoImpresion")), 0, ConfiguracionCajadbDataRow("ModoImpresion"))
                    TipoDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("TipoDocImpreso")), 0, ConfiguracionCajadbDataRow("TipoDocImpreso"))
                    NomDocImpreso = IIf(IsDBNull(ConfiguracionCajadbDataRow("NomDocImpreso")), "", ConfiguracionCajadbDataRow("NomDocImpreso"))
                    NroCodVendedor = IIf(IsDBNull(ConfiguracionCajadbDataRow("NroVendedor")), 0, ConfiguracionCajadbDataRow("NroVendedor"))
                    NomVendedor = IIf(IsDBNull(ConfiguracionCajadbDataRow("NomVendedor")), "", ConfiguracionCajadbDataRow("NomVendedor"))
                    NroVenta = IIf(IsDBNull(ConfiguracionCajadbDataRow("NroVenta")), 1, ConfiguracionCajadbDataRow("NroVenta"))
                    FechaNroVenta = IIf(IsDBNull(ConfiguracionCajadbDataRow("FechaVenta")), "1/1/2014", ConfiguracionCajadbDataRow("FechaVenta"))
                    ImprimeTicket = IIf(IsDBNull(ConfiguracionCajadbDataRow("ImprimeTicket")), 0, ConfiguracionCajadbDataRow("ImprimeTicket"))
                    ActualizaStock = IIf(IsDBNull(ConfiguracionCajadbDataRow("ActualizarStock")), 0, ConfiguracionCajadbDataRow("ActualizarStock"))

					GuardarNroVenta(NroVenta)
					
					If ImprimeTicket = True Then
                        ImprimirComprobante.Checked = True
					Else
                        ImprimirComprobante.Checked = False
					End If
					
					If ActualizaStock = True Then
                        ActualizarStock.Checked = True
					Else
                        ActualizarStock.Checked = False
					End If
					
				End If
				
			End If
			
			' Only the first ConfigComercio row is read. Digitos becomes "24" when the column is
			' empty, and stays unchanged when the table has no rows.
			If ConfigComerciodbDatatable.Rows.Count Then
				
				ConfigComerciodbDataRow = ConfigComerciodbDatatable.Rows(0)
				
				If Not ConfigComerciodbDataRow Is Nothing Then
                    Digitos = ConfigComerciodbDataRow.Item("digitosiniciocodlocal").ToString

                    If Digitos = "" Then
                        Digitos = "24"
                    End If
				Else
                    Digitos = "24"
				End If
				
			End If
			
			' The sale number is padded to seven digits, so 42 shows as "0000042".
			NumeroVenta.Texto = "Venta Nº " & Format(NroVenta, "0000000")
			
			RegCantidad = 1
			BuffCantidad.Text = RegCantidad
			
			CodigoOperacion.SelectedIndex = 0
			CambiarNivel()
			
			TipoFacturaImpresionItem = ""
			
			Iniciar()
			
			' cargar logo 'PictureBox
			Try
				ImagenPicLogo.Visible = False
				Logo.Visible = False
                If My.Settings.SeleccionLogo Then
                    ' The picture logo is used only when SeleccionLogo is set and ImagenLogo.tmp
                    ' exists in the application folder. Otherwise the text logo and its font and
                    ' colours come from the settings.
                    If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp") Then
                        ImagenPicLogo.Visible = True
                        Logo.Visible = False
                        ImagenPicLogo.ImageLocation = My.Application.Info.DirectoryPath.ToString & "/ImagenLogo.tmp"
                        ImagenPicLogo.Load()
                    End If
                Else
                    If IsNothing(My.Settings.Logo) = False And My.Settings.Logo <> "" Then
                        ImagenPicLogo.Visible = False
                        Logo.Visible = True
                        Logo.Text = My.Settings.Logo
                    End If
                    If IsNothing(My.Settings.FuenteLogo) = False Then
                        Dim newFont As New Font("Microsoft Sans Serif", 28, FontStyle.Regular)
                        ' A saved font of 28 points or more is replaced by a 28-point regular
                        ' font.
                        If My.Settings.FuenteLogo.Size < 28 Then
                            Logo.Font = My.Settings.FuenteLogo
                        Else
                            Logo.Font = newFont
                        End If
                        Logo.ForeColor = My.Settings.ColorLogoFore
                        Logo.BackColor = My.Settings.ColorLogoBack
                    End If
                End If
			Catch ex As Exception
				MOk()
                MsgBox(ex.Message)
			End Try
			
			Try
                USADolar.Text = My.Settings.USADolares
                Dolares.Checked = My.Settings.PreciosEnDolares
                PararEnPrecios.Checked = My.Settings.PararEnPrecios
			Catch ex As Exception
				MOk()
                MsgBox(ex.Message)
			End Try
			
            ListaPrecios.SelectedIndex = 0

            ' In single-user mode the seller selector is hidden and the seller is cleared to 0 and
            ' an empty name.
            Vendedores.Visible = Not My.Settings.MonoUsuario
			If Vendedores.Visible Then
                Vendedores.Texto = "(F4) Vendedor N°: " & NroCodVendedor & " " & NomVendedor
			Else
				NroCodVendedor = 0
				NomVendedor = ""
			End If
			MOk()
			
			WindowState = FormWindowState.Maximized
			
		Catch ex As Exception
			MOk()
            MsgBox(ex.Message)
            MsgBox("Error al inicializar la Caja, Reinicie la Caja")
		End Try
		
	End Sub
	
	'- Sub que configura los datos fijos de las columnas del grid de ventas
	Public Sub ConfigGrid()
		
		' All columns are removed and added again on each call. AutoGenerateColumns is off, so
		' only these columns appear, and each one reads its table column through DataPropertyName.
		CambiarCursor()
		
		DataGrid1.AutoGenerateColumns = False
		DataGrid1.Columns.Clear()
		DataGrid1.ScrollBars = ScrollBars.Both
		
		' Of these three assignments only the last one takes effect: a bold copy of the default
		' cell style font.
		DataGrid1.Font = New Font("Microsof Sans Serif", 12)
		DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font.Size, 12)
		DataGrid1.Font = New Font(DataGrid1.DefaultCellStyle.Font, FontStyle.Bold)
		
		DataGrid1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		
		
		DataGrid1.Columns.Add("NroOrden", "Ítem") 
        DataGrid1.Columns("NroOrden").Width = 50
		DataGrid1.Columns("NroOrden").DataPropertyName = "NroOrden"
		DataGrid1.Columns("NroOrden").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The "#" format shows a value of zero as an empty cell.
        DataGrid1.Columns("NroOrden").DefaultCellStyle.Format = "#"
		DataGrid1.Columns("NroOrden").Visible = True
		
		DataGrid1.Columns.Add("CodBarras", "Código") 
        DataGrid1.Columns("CodBarras").Width = 140
		DataGrid1.Columns("CodBarras").DataPropertyName = "CodBarras"
		DataGrid1.Columns("CodBarras").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGrid1.Columns("CodBarras").DefaultCellStyle.Format = "#"
		DataGrid1.Columns("CodBarras").Visible = True
		
		DataGrid1.Columns.Add("Descripcion", "Artículo")
        DataGrid1.Columns("Descripcion").MinimumWidth = 420
		DataGrid1.Columns("Descripcion").DataPropertyName = "Descripcion"
		DataGrid1.Columns("Descripcion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
		DataGrid1.Columns("Descripcion").Visible = True
		DataGrid1.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
		
        DataGrid1.Columns.Add("Porcentaje", "%")
        DataGrid1.Columns("Porcentaje").Width = 85
        DataGrid1.Columns("Porcentaje").DataPropertyName = "Porcentaje"
        DataGrid1.Columns("Porcentaje").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The "%" format multiplies by 100, so 0.15 is shown as "15%".
        DataGrid1.Columns("Porcentaje").DefaultCellStyle.Format = "0.##%"
		
        If My.Settings.Nivel = 2 Then
            DataGrid1.Columns("Porcentaje").Visible = True
        Else
            DataGrid1.Columns("Porcentaje").Visible = False
        End If
		
		DataGrid1.Columns.Add("PrecioUnitario", "P/U")
        DataGrid1.Columns("PrecioUnitario").Width = 90
		DataGrid1.Columns("PrecioUnitario").DataPropertyName = "PrecioUnitario"
		DataGrid1.Columns("PrecioUnitario").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		' The currency format takes the number of decimals from D, the same precision Sumar uses
		' for the total label.
		DataGrid1.Columns("PrecioUnitario").DefaultCellStyle.Format = "C" & D
		DataGrid1.Columns("PrecioUnitario").Visible = True
		DataGrid1.Columns("PrecioUnitario").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		
		DataGrid1.Columns.Add("Cantidad", "Cant.") 
        DataGrid1.Columns("Cantidad").Width = 55
		DataGrid1.Columns("Cantidad").DataPropertyName = "Cantidad"
		DataGrid1.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		DataGrid1.Columns("Cantidad").Visible = True
		DataGrid1.Columns("Cantidad").ReadOnly = False
		
		DataGrid1.Columns.Add("codPrecio", "Precio")
        DataGrid1.Columns("codPrecio").Width = 90
		DataGrid1.Columns("codPrecio").DataPropertyName = "codPrecio"
		DataGrid1.Columns("codPrecio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		DataGrid1.Columns("codPrecio").DefaultCellStyle.Format = "C" & D
		DataGrid1.Columns("codPrecio").Visible = True
		DataGrid1.Columns("codPrecio").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		
		
		DataGrid1.Columns.Add("SubTotal", "SubTotal")
        DataGrid1.Columns("SubTotal").Width = 100
		DataGrid1.Columns("SubTotal").DataPropertyName = "SubTotal"
		DataGrid1.Columns("SubTotal").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		DataGrid1.Columns("SubTotal").DefaultCellStyle.Format = "C" & D
		DataGrid1.Columns("SubTotal").Visible = True
		DataGrid1.Columns("SubTotal").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
		
        ' At level 2 the percentage column shown earlier is hidden again when the form is 1100
        ' pixels wide or less.
        If My.Settings.Nivel = 2 Then
            If Me.Width > 1100 Then
                DataGrid1.Columns("Porcentaje").Visible = True
            Else
                DataGrid1.Columns("Porcentaje").Visible = False
            End If
        End If

        ' Columns added to a bound grid take their values once it is bound again.
        DataGrid1.DataSource = Nothing
        DataGrid1.DataSource = CajadbDataTable
        DataGrid1.AutoResizeRows()
       
    End Sub

    ''' <summary>
    ''' After rebuilding the columns, the grid is sized to the form width minus 40. Its height is
    ''' what remains below its top after subtracting the JrBtnNet16 and Panel2 heights and a
    ''' 60-pixel margin.
    ''' </summary>
    Private Sub CajaVentas_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

        ConfigGrid()
        DataGrid1.Width = Me.Width - 40
        DataGrid1.Height = Me.Height - JrBtnNet16.Height - Panel2.Height - DataGrid1.Top - 60

    End Sub
#End Region
End Class
