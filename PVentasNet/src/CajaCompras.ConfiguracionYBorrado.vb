' Saves this cash box's settings and deletes its purchases, then keeps the quantity field and the
' line price in step. Vendedor and Documento open the ItemSel picker with InicioCarga.Sel set to a
' mode and read the choice back from InicioCarga. They then insert or update the ConfiguracionCaja
' row keyed by InicioCarga.NroCaja and refill ConfiguracionCajadbDataTable; Impresion toggles the
' print mode and saves it the same way. EliminarCompras deletes the selected purchase, and
' CancelarCompra asks before calling BorrarCompras to delete all of them. Every statement runs
' through the shared cmd, and InicioCarga.dbConnection is opened just before it and closed right
' after it or in the Catch.
Partial Friend Class CajaCompras
	Inherits System.Windows.Forms.Form

	
	'Esta rutina selecciona el vendedor responsable y lo guarda
	'en la configuración de la caja
	Public Sub Vendedor()
		' ok becomes False only in the Catch, so the loop repeats the whole pick after an error
		' until it succeeds or the user answers No.
		Dim ok As Boolean
		
		Do
			Try
				ok = True
			    ' Sel picks the mode ItemSel runs in. NroItem and DescripcionItem are cleared
			    ' first so values left from an earlier pick are not read back.
			    InicioCarga.Sel = 2
				InicioCarga.NroItem = 0
				InicioCarga.DescripcionItem = ""
				' ShowDialog blocks until the picker closes. The picker reports back through
				' InicioCarga.Salida, NroItem and DescripcionItem, and the form is disposed before
				' those are read.
				ItemSel.ShowDialog()
				ItemSel.Dispose()
			
				' When Salida is not set nothing is stored, and the loop ends because ok is still
				' True.
				If InicioCarga.Salida Then
					RegCodVendedor = InicioCarga.NroItem
					InicioCarga.NroCodVendedor = InicioCarga.NroItem
					Compradores.Texto = "(F4) Responsable N°: " & InicioCarga.NroItem & " " & InicioCarga.DescripcionItem
					
					' Keying the table on NroCaja lets Rows.Find look up this box's row. Find
					' returns Nothing when the box has no row yet, and that picks INSERT over
					' UPDATE below.
					Dim col(1) As DataColumn
                    col(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
                    ConfiguracionCajadbDataTable.PrimaryKey = col
                    With ConfiguracionCajadbDataTable.Rows
                        ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)
                    End With
                    If IsNothing(ConfiguracionCajadbDataRow) Then
                        ConfiguracionCajadbDataset.Clear()
                        
                        cmd.CommandType = CommandType.Text
                        ' OleDb binds parameters by position, not by name, so the Add calls must
                        ' follow the order of the ? marks: NroCaja, NroVendedor, NomVendedor.
                        cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, NroVendedor, NomVendedor) VALUES (?, ?, ?)"
                        
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = InicioCarga.NroCaja
						cmd.Parameters.Add("@NroVendedor", OleDb.OleDbType.SmallInt).Value = InicioCarga.NroItem
						cmd.Parameters.Add("@NomVendedor", OleDb.OleDbType.WChar, 50).Value = InicioCarga.DescripcionItem
						cmd.Connection = InicioCarga.dbConnection
                        
                        ' The connection is opened only for this one statement. If ExecuteNonQuery
                        ' throws, the Catch closes it so a retry can open it again.
                        InicioCarga.dbConnection.Open()
                        
                        cmd.ExecuteNonQuery()
                        
                        InicioCarga.dbConnection.Close()
                        
                        ' The table is refilled after the write so a later Find sees the row that
                        ' was just inserted.
                        ConfiguracionCajadbDataTable.Clear()
                        
                        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                    Else
                        ConfiguracionCajadbDataset.Clear()
                        
                        cmd.CommandType = CommandType.Text
                        ' The WHERE value comes last here, so NroCaja is added after the two SET
                        ' values, unlike the INSERT order.
                        cmd.CommandText = "UPDATE ConfiguracionCaja SET NroVendedor= ?, NomVendedor= ? where NroCaja=?"
                        
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@NroVendedor", OleDb.OleDbType.SmallInt).Value = InicioCarga.NroItem
						cmd.Parameters.Add("@NomVendedor", OleDb.OleDbType.WChar, 50).Value = InicioCarga.DescripcionItem
						cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = InicioCarga.NroCaja
						cmd.Connection = InicioCarga.dbConnection
                        
                        InicioCarga.dbConnection.Open()
                        
                        cmd.ExecuteNonQuery()
                        
                        InicioCarga.dbConnection.Close()
                        
                        ConfiguracionCajadbDataTable.Clear()
                        
                        ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
                    End If
            
                    
                    'Reconstruyo la tabla de configuracion
					ConfiguracionCajadbDataTable.Clear()
					ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
					
					' Focus goes back to the barcode box so scanning can continue.
					CodigoBarras.Focus()
				End If
            Catch ex As Exception
            	ok = False
            	' Closing here matters because the retry calls Open again, and Open throws on a
            	' connection that is already open.
            	InicioCarga.dbConnection.Close()
                MsgBox(ex.Message)
				Dim result As MsgBoxResult = MsgBox("Error al Cargar Vendedor, ¿Reintentar?", MsgBoxStyle.YesNo)
				' No ends the loop; Yes loops back and repeats the whole pick.
				If result = MsgBoxResult.No Then
					Exit Do
				End If
            End Try
		Loop until ok
	End Sub
	
	
    'Esta rutina elinina una compra
    Public Sub EliminarCompras()
        ' Same retry pattern as Vendedor. A failed attempt asks the user whether to repeat the
        ' whole delete.
        Dim ok As Boolean
        
        Do
            Try
                ok = True
                ' An empty table only shows a notice, and ok stays True, so the loop ends without
                ' a delete.
                If CajadbDataTable.Rows.Count = 0 Then
                    MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
                Else
                    ' MsgBox returns a MsgBoxResult, stored here in a Byte. Yes is 6, so any other
                    ' answer skips the delete.
                    Dim Respuesta As Byte = MsgBox("¿Está seguro de eliminar la Compra seleccionada?", MsgBoxStyle.YesNo)
                    ' Any answer other than Yes deletes nothing.
                    If Respuesta = MsgBoxResult.Yes Then
                        
                        ' The order number is read from the first cell of the grid's current row.
                        ' If there is no current row the access throws, and that leads to the
                        ' retry prompt.
                        Dim NroOrden As Long = DataGrid1.CurrentRow.Cells(0).Value

                        cmd.CommandType = CommandType.Text
                        ' Matching on both NroCaja and NroOrden limits the delete to this box's
                        ' row with that order number.
                        cmd.CommandText = "DELETE Compras.* from Compras WHERE NroCaja=? and NroOrden =?"
                        
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.SmallInt).Value = InicioCarga.NroCaja
                        cmd.Parameters.Add("@NroOrden", OleDb.OleDbType.SmallInt).Value = NroOrden
                        cmd.Connection = InicioCarga.dbConnection
                        
                        InicioCarga.dbConnection.Open()
                        
                        cmd.ExecuteNonQuery()
                        
                        InicioCarga.dbConnection.Close()
                        
                        CajadbDataTable.Clear()
                        
                        ' The table is refilled before Sumar is called, so Sumar works from the
                        ' rows left after the delete.
                        CajadbAdapter.Fill(CajadbDataTable)
						
                        Sumar()
                    End If
                End If
                CodigoBarras.Focus()
            Catch ex As Exception
 				ok = False
				InicioCarga.dbConnection.Close()               
                MsgBox(ex.Message)
                Dim result As MsgBoxResult = MsgBox("Error al Eliminar Compras, ¿Reintentar?", MsgBoxStyle.YesNo)
                If result = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
	    Loop Until ok
        

    End Sub
	
    'Esta rutina elimina todos los registros 
    Public Sub CancelarCompra()
        ' No connection is closed in this Catch, because BorrarCompras opens and closes its own.
        Dim ok As Boolean
        
        Do
            Try
                ok = True
                If CajadbDataTable.Rows.Count = 0 Then
                    MsgBox("¡No Existen Registros Activos!", MsgBoxStyle.Information)
                Else
                    ' Only Yes leads to BorrarCompras; the box's orders are removed there.
                    Dim Respuesta As Byte = MsgBox("¿Está seguro de eliminar Todas las Compras?", MsgBoxStyle.YesNo)
                    If Respuesta = MsgBoxResult.Yes Then
                        BorrarCompras()
                    End If
                End If
                ' RegNroOrden is reset whatever the answer was, and also when the table was
                ' already empty.
                RegNroOrden = 0
                CodigoBarras.Focus()
            Catch ex As Exception
            	ok = False
                MsgBox(ex.Message)
                Dim result As MsgBoxResult = MsgBox("Error al Cnancelar Compra, ¿Reintentar?", MsgBoxStyle.YesNo)
                If result = MsgBoxResult.No Then
                    Exit Do
                End If
            End Try
        Loop until ok
    End Sub

    'Esta rutina elimina todos los registros 
    Public Sub BorrarCompras()
    	' cont counts attempts. The first failure retries silently and later failures ask the
    	' user. Example: attempt 1 throws, so cont is 1 and the loop runs again; attempt 2 throws,
    	' so cont is 2 and the prompt appears.
    	Dim cont  As Integer = 0
    	Dim ok As Boolean
    	
    	Do
			Try
				ok = True
				cont += 1
		        cmd.CommandType = CommandType.Text
		        ' Without an order number, every Compras row for this NroCaja is deleted.
		        cmd.CommandText = "DELETE Compras.* from Compras where NroCaja=?"
		
		        cmd.Parameters.Clear()
		        cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.SmallInt).Value = InicioCarga.NroCaja
				
		        cmd.Connection = InicioCarga.dbConnection
		
		
		        InicioCarga.dbConnection.Open()
		
		        cmd.ExecuteNonQuery()
		
		        InicioCarga.dbConnection.Close()
		        
		        InicioCarga.DoEvents()
		
		        CajadbDataTable.Clear()
		        
		        CajadbAdapter.Fill(CajadbDataTable)
		        
		        InicioCarga.DoEvents()
		
				' The running totals are zeroed to match the now empty purchase table.
				InicioCarga.RegPrecioTotalCompras = 0
				RegNroOrden = 0
				InicioCarga.RegCantidadTotalCompras = 0 
				
				
				' "C" & InicioCarga.D builds a currency format. For example, D = 2 gives "C2",
				' which shows two decimals.
				JRBtnNet6.Texto = "Total: " & Format(InicioCarga.RegPrecioTotalCompras, "C" & InicioCarga.D)
				Items.Texto = "Items: " & Format(RegNroOrden, "0")
				' "0.#" shows the article count with at most one decimal, so 0 shows as "0".
				Articulos.Texto = "Artículos: " & Format(InicioCarga.RegCantidadTotalCompras, "0.#")
				 
			Catch ex As Exception
				ok = False                
				InicioCarga.dbConnection.Close()
				If cont >= 2 Then
	                MsgBox(ex.Message)
	                Dim result As MsgBoxResult = MsgBox("Error al Borrar Compras, ¿Reintentar?", MsgBoxStyle.YesNo)
	                If result = MsgBoxResult.No Then
	                    Exit Do
	                End If
                End If
			End Try
    	Loop Until Ok
    End Sub
	
	'Esta rutina cambia el modo de impresion de ticket
    Public Sub Impresion()
		' guardado records whether the database write finished. The Catch uses it to decide
		' whether to undo the toggle.
		Dim guardado As Boolean = False
		
        Try
			' The mode is flipped in memory first, and that new value is what gets written below.
			If Not InicioCarga.ModoImpresion Then
				InicioCarga.ModoImpresion = True
			Else
				InicioCarga.ModoImpresion = False
			End If
			
			Dim col(1) As DataColumn
			col(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
			ConfiguracionCajadbDataTable.PrimaryKey = col
			With ConfiguracionCajadbDataTable.Rows
				ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)
			End With
			If IsNothing(ConfiguracionCajadbDataRow) Then
				
				ConfiguracionCajadbDataset.Clear()
				
				cmd.CommandType = CommandType.Text
				' With no row yet, only NroCaja and ModoImpresion are inserted.
				cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, ModoImpresion) VALUES (?, ?)"
				
				cmd.Parameters.Clear()
				cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = InicioCarga.NroCaja
				cmd.Parameters.Add("@ModoImpresion", OleDb.OleDbType.Boolean).Value = InicioCarga.ModoImpresion
				
				cmd.Connection = InicioCarga.dbConnection
				
				InicioCarga.dbConnection.Open()
				
				cmd.ExecuteNonQuery()
				
				InicioCarga.dbConnection.Close()
				
			Else
				
				ConfiguracionCajadbDataset.Clear()
				
				cmd.CommandType = CommandType.Text
				cmd.CommandText = "UPDATE ConfiguracionCaja SET ModoImpresion= ? where NroCaja=?"
				
				cmd.Parameters.Clear()
				cmd.Parameters.Add("@ModoImpresion", OleDb.OleDbType.Boolean).Value = InicioCarga.ModoImpresion
				cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = InicioCarga.NroCaja
				
				cmd.Connection = InicioCarga.dbConnection
				
				InicioCarga.dbConnection.Open()
				
				cmd.ExecuteNonQuery()
				
				InicioCarga.dbConnection.Close()
				
			End If
			' From here on the new mode is stored, so a failure during the refill keeps it.
			guardado = True
			
			ConfiguracionCajadbDataTable.Clear()
			
			ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)

        Catch ex As Exception
			InicioCarga.dbConnection.Close()
			' The toggle is undone only if the write failed. Example: ModoImpresion False becomes
			' True, the INSERT throws, and it goes back to False to match the database.
			If Not guardado Then InicioCarga.ModoImpresion = Not InicioCarga.ModoImpresion
           	MsgBox(ex.Message)
        End Try
    End Sub
	
	
	'Seleccionar tipo de documento a imprimir
	Public Sub Documento()
		Try
			' Sel = 3 runs the picker in a different mode from Vendedor. Besides NroItem, this
			' mode also reads CodImpresionItem and TipoFacturaImpresionItem back.
			InicioCarga.Sel = 3
			ItemSel.ShowDialog
			ItemSel.Dispose()
			If InicioCarga.Salida Then
				RegCodDocumento = InicioCarga.NroItem
				RegCodImpresionFactura = InicioCarga.CodImpresionItem
                RegTipoFactura = InicioCarga.TipoFacturaImpresionItem

				Dim col(1) As DataColumn
				col(0) = ConfiguracionCajadbDataTable.Columns("NroCaja")
				ConfiguracionCajadbDataTable.PrimaryKey = col
				With ConfiguracionCajadbDataTable.Rows
					ConfiguracionCajadbDataRow = .Find(InicioCarga.NroCaja)
				End With
				' Same insert-or-update as in Vendedor. Here the columns are TipoDocImpreso and
				' NomDocImpreso, and there is no retry loop, so an error only shows its message.
				If IsNothing(ConfiguracionCajadbDataRow) Then
					
					ConfiguracionCajadbDataset.Clear()
					
					cmd.CommandType = CommandType.Text
					cmd.CommandText = "INSERT INTO ConfiguracionCaja (NroCaja, TipoDocImpreso, NomDocImpreso) VALUES (?,?,?)"
					
					cmd.Parameters.Clear()
					cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = InicioCarga.NroCaja
					cmd.Parameters.Add("@TipoDocImpreso", OleDb.OleDbType.SmallInt).Value = InicioCarga.NroItem
					cmd.Parameters.Add("@NomDocImpreso", OleDb.OleDbType.WChar, 50).Value = InicioCarga.DescripcionItem
					
					cmd.Connection = InicioCarga.dbConnection
					
					InicioCarga.dbConnection.Open()
					
					cmd.ExecuteNonQuery()
					
					InicioCarga.dbConnection.Close()
					
				Else
					
					ConfiguracionCajadbDataset.Clear()
					
					cmd.CommandType = CommandType.Text
					cmd.CommandText = "UPDATE ConfiguracionCaja SET TipoDocImpreso= ? , NomDocImpreso= ? where NroCaja=?"
					
					cmd.Parameters.Clear()
					cmd.Parameters.Add("@TipoDocImpreso", OleDb.OleDbType.SmallInt).Value = InicioCarga.NroItem
					cmd.Parameters.Add("@NomDocImpreso", OleDb.OleDbType.WChar, 50).Value = InicioCarga.DescripcionItem
					cmd.Parameters.Add("@NroCaja", OleDb.OleDbType.Integer).Value = InicioCarga.NroCaja
					
					cmd.Connection = InicioCarga.dbConnection
					
					InicioCarga.dbConnection.Open()
					
					cmd.ExecuteNonQuery()
					
					InicioCarga.dbConnection.Close()
					
				End If
				
				ConfiguracionCajadbDataTable.Clear()
				
				ConfiguracionCajadbAdapter.Fill(ConfiguracionCajadbDataTable)
				
				CodigoBarras.Focus()
			End If
		Catch ex As Exception
			InicioCarga.dbConnection.Close()
			MsgBox(ex.Message)
		End Try
	End Sub
	
	Private Sub BuffCantidad_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BuffCantidad.MouseClick
		' Selecting all on click lets the next keystroke replace the whole quantity.
		BuffCantidad.SelectAll()
	End Sub
	Private Sub BuffCantidad_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffCantidad.TextChanged
		' ValidaDbPos is handed the textbox itself, and its result is kept in Res.
		Res = vali.ValidaDbPos(BuffCantidad)
		' With no product code entered, quantity edits do nothing else.
		If BuffCodigo.Text = "" Then
			
		Else
			' An emptied quantity becomes "1", and that assignment raises TextChanged again.
			' SelectAll keeps the "1" ready to be typed over.
			If BuffCantidad.Text = "" Then
				BuffCantidad.Text = "1"
				BuffCantidad.SelectAll()
			End If
			' A lone "-" is skipped because it cannot convert to a number.
			If BuffCantidad.Text <> "" And BuffCantidad.Text <> "-" Then
				
				RegCantidad = BuffCantidad.Text
				
				If BuffPrecioUnidad.Text <> "" And BuffPrecioUnidad.Text <> "-" And Porcentaje.Text <> "" Then
					
					' The strings convert implicitly to numbers. Example: quantity 2, unit price
					' 150 and Porcentaje 120 give 2 × 150 × 120 / 100 = 360, which is then shown
					' as currency text.
					RegPrecioCompra = Format(BuffCantidad.Text * BuffPrecioUnidad.Text * Porcentaje.Text / 100, "C" & InicioCarga.D)
					BuffPrecio.Text = RegPrecioCompra
				End If
			End If
		End If
	End Sub
	
	Private Sub BuffCantidad_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BuffCantidad.Enter
		BuffCantidad.SelectAll()
	End Sub
	
	Private Sub BuffCantidad_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles BuffCantidad.KeyDown
	End Sub
	Private Sub BuffCantidad_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles BuffCantidad.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Key code 13 is Enter; every other key passes through unchanged.
		If KeyAscii = 13 Then
			' Only "0" and an empty field are rejected here. Text such as "0.0" gets past this
			' check.
			If BuffCantidad.Text = "0" Or BuffCantidad.Text = "" Then
				MsgBox("¡La Cantidad no puede ser Nula!")
				BuffCantidad.SelectAll()
			Else
				' When Modo is True and all three inputs are present, the price is recomputed the
				' same way as in TextChanged before focus moves to BuffPrecio.
				If Modo = True And BuffCantidad.Text <> "" And BuffPrecioUnidad.Text <> "" And Porcentaje.Text <> "" Then
					BuffPrecio.Text = Format(BuffCantidad.Text * BuffPrecioUnidad.Text * Porcentaje.Text / 100, "C" & InicioCarga.D)
					RegPrecioCompra = Format(BuffCantidad.Text * BuffPrecioUnidad.Text * Porcentaje.Text / 100, "C" & InicioCarga.D)
					BuffPrecio.Focus()
				Else
					' When Modo is True and the price is empty or "0", the unit price is set to 1
					' in both the field and RegPrecioUnitario.
					If Modo = True And (BuffPrecio.Text = "" Or BuffPrecio.Text = "0") Then
						BuffPrecioUnidad.Text = 1
						RegPrecioUnitario = 1
						BuffPrecio.Focus()
					Else
						BuffPrecio.Focus()
					End If
				End If
			End If
		End If
	End Sub


	Private Sub CodigoBarras_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CodigoBarras.Enter
		' Selecting all on entry lets a new scan replace the previous barcode.
		CodigoBarras.SelectAll()
	End Sub
	
End Class
